/*
 * Strokes the stored points, converted to integer points, as cubic Bézier segments with an
 * anti-aliased pen of the given width, and widens the point bounds by that width.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawBezierLineAction : PointsDrawingAction {
		ColorProperty _PenColor;
		double _LineWidth;
		public DrawBezierLineAction(ColorProperty penColor, IEnumerable<Point> points, double lineWidth)
			: base(points) {
			_PenColor = penColor;
			_LineWidth = lineWidth;
		}
		public override void Draw(System.Drawing.Graphics g) {
			AntiAlias(g);
			try {
				using(Pen pen = GdiUtils.CreateGdiPen(_PenColor.Value)) {
					pen.Width = (float)_LineWidth;
					System.Drawing.Point[] points = GdiUtils.ToGdiPoints(Points);
					// GDI+ needs 1 + 3n points: a start point plus three per segment.
					g.DrawBeziers(pen, points);
				}
			}
			finally {
				RestoreSmoothingMode(g);
			}
		}
		public override Rect GetBounds(Size size) {
			Rect result = base.GetBounds(size);
			// Padding by the line width keeps the stroke's outer edge inside the reported area.
			result.Inflate(_LineWidth, _LineWidth);
			return result;
		}
	}
}
