/*
 * Draws a connected polyline through the stored points with an anti-aliased pen of the given
 * thickness, or 1 when absent, and restores the smoothing mode afterwards. Bounds come from the
 * points alone, without the thickness.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawLinesAction : PointsDrawingAction {
		ColorProperty _Color;
		DoubleProperty _Thickness;
		public DrawLinesAction(ColorProperty color, DoubleProperty thickness, IEnumerable<Point> points) : base(points) {
			_Thickness = thickness;
			_Color = color;
		}
		double GetPenThickness() {
			if(_Thickness != null)
				return _Thickness.Value;
			return 1;
		}
		public override void Draw(System.Drawing.Graphics g) {
			AntiAlias(g);
			try {
				System.Drawing.Color color = GdiUtils.ToGdiColor(_Color.Value);
				DevExpress.ZenmeRix.Platform.Drawing.Color drawingColor = GdiUtils.FromGdiColor(color);
				double penThickness = GetPenThickness();
				using(Pen pen = GdiUtils.CreateGdiPen(drawingColor, penThickness)) {
					// GDI+ needs at least two points here; the points are converted to integers.
					g.DrawLines(pen, GdiUtils.ToGdiPoints(Points));
				}
			}
			finally {
				RestoreSmoothingMode(g);
			}
		}
	}
}
