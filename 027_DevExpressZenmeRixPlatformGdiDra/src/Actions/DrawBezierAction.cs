/*
 * Strokes the stored points as a chain of cubic Bézier segments by adding them to a GraphicsPath
 * and drawing the path with an anti-aliased pen, then restores the previous smoothing mode.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using System.Drawing.Drawing2D;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawBezierAction : PointsDrawingAction {
		ColorProperty _PenColor;
		public DrawBezierAction(ColorProperty penColor, IEnumerable<Point> points)
			: base(points) {
			_PenColor = penColor;
		}
		public override void Draw(System.Drawing.Graphics g) {
			AntiAlias(g);
			try {
				using(Pen pen = GdiUtils.CreateGdiPen(_PenColor.Value)) {
					PointF[] ppp = GdiUtils.ToGdiPointsF(Points);
					using (System.Drawing.Drawing2D.GraphicsPath gp = new System.Drawing.Drawing2D.GraphicsPath()) {
						// GDI+ expects 1 + 3n points here: a start point followed by three points
						// per segment.
						gp.AddBeziers(ppp);
						g.DrawPath(pen, gp);
					}
				}
			}
			finally {
				RestoreSmoothingMode(g);
			}
		}
	}
}
