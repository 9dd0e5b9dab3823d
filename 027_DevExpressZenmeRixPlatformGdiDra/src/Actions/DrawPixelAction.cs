/*
 * Marks one point by stroking a tiny 0.1 by 0.1 rectangle at it with a one-unit pen, and reports a
 * 1 by 1 area at that point. Nothing is drawn when no color is given.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawPixelAction : DrawingAction {
		ColorProperty _Color;
		DoubleProperty _Opacity;
		Point _Point;
		public DrawPixelAction(ColorProperty color, Point p) : this(color, null, p) {
		}
		public DrawPixelAction(ColorProperty color, DoubleProperty opacity, Point p) {
			_Color = color;
			_Opacity = opacity;
			_Point = p;
		}
		public override void Draw(System.Drawing.Graphics g) {
			Pen pen = _Color != null ? GdiUtils.CreateGdiPen(_Color, _Opacity, 1) : null;
			// A using block accepts a null pen and then disposes nothing.
			using (pen) {
				if (pen != null)
					g.DrawRectangle(pen, (float)_Point.X, (float)_Point.Y, .1f, .1f);
			}
		}
		public override Rect GetBounds(Size size) {
			return new Rect(_Point, new Size(1, 1));
		}
	}
}
