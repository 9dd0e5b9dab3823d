/*
 * Strokes a closed polygon through the stored points with a pen of the given thickness, or 1 when
 * the property is null, and pads the point bounds by that thickness. Drawing does not switch to
 * anti-aliasing, so the Graphics' current smoothing mode is used.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawPolygonAction : PointsDrawingAction {
		ColorProperty _PenColor;
		/// <summary>
		/// Assigning 1 relies on an implicit conversion to DoubleProperty; the three-argument
		/// constructor can replace it with null.
		/// </summary>
		DoubleProperty _Thickness = 1;
		public DrawPolygonAction(ColorProperty penColor, IEnumerable<Point> points)
			: base(points) {
			_PenColor = penColor;
		}
		public DrawPolygonAction(ColorProperty penColor, DoubleProperty thickness, IEnumerable<Point> points)
			: this(penColor, points) {
			this._Thickness = thickness;
		}
		public override Rect GetBounds(Size size) {
			Rect result = base.GetBounds(size);
			double thickness = _Thickness != null ? _Thickness.Value : 1;
			result.Inflate(thickness, thickness);
			return result;
		}
		public override void Draw(System.Drawing.Graphics g) {
			using (Pen pen = GdiUtils.CreateGdiPen(_PenColor.Value, _Thickness != null ? _Thickness.Value : 1)) {
			PointF[] ppp = GdiUtils.ToGdiPointsF(Points);
			g.DrawPolygon(pen, ppp);
			}
		}
	}
}
