/*
 * Draws one straight, anti-aliased line between two points and restores the smoothing mode
 * afterwards. The pen is built from a color, an optional opacity, an optional thickness that is 1
 * when absent, and a line style. The shorter constructors chain down to the full one, filling in a
 * null opacity, a null thickness and LineStyle.Normal. GetBounds uses the same thickness as the
 * pen.
 */
using System;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing;
using Point = DevExpress.ZenmeRix.Platform.Drawing.Point;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawLineAction : DrawingAction {
		ColorProperty _Color;
		DoubleProperty _Opacity;
		DoubleProperty _Thickness;
		Point _Start;
		Point _End;
		LineStyle _LineStyle;
		public DrawLineAction(ColorProperty color, Point start, Point end) :
			this(color, null, start, end) {
		}
		public DrawLineAction(ColorProperty color, DoubleProperty opacity, Point start, Point end) :
			this(color, opacity, null, start, end) {
		}
		public DrawLineAction(ColorProperty color, DoubleProperty opacity, DoubleProperty thickness, Point start, Point end) :
			this(color, opacity, thickness, start, end, LineStyle.Normal) {
		}
		public DrawLineAction(ColorProperty color, DoubleProperty opacity, DoubleProperty thickness, Point start, Point end, LineStyle lineStyle) {
			_Thickness = thickness;
			_Opacity = opacity;
			_Color = color;
			_Start = start;
			_End = end;
			_LineStyle = lineStyle;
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
				// The opacity replaces the color's alpha: 0.5 gives (int)127.5, which is 127.
				if (_Opacity != null)
					color = System.Drawing.Color.FromArgb((int)(255 * _Opacity.Value), color);
				// CreateGdiPen is given the drawing library's color, so the adjusted GDI color is
				// converted back.
				DevExpress.ZenmeRix.Platform.Drawing.Color drawingColor = GdiUtils.FromGdiColor(color);
				double penThickness = GetPenThickness();
				using(Pen pen = GdiUtils.CreateGdiPen(drawingColor, penThickness, _LineStyle)) {
					// The endpoints are passed as floating-point points, so fractional coordinates
					// are kept.
					g.DrawLine(pen, GdiUtils.ToGdiPointF(_Start), GdiUtils.ToGdiPointF(_End));
				}
			}
			finally {
				RestoreSmoothingMode(g);
			}
		}
		/// <summary>
		/// The extent is measured point to point plus one, then padded by the thickness, half on
		/// each side. For example, (0,0) to (9,0) with thickness 2 gives origin (-1,-1), width 12 and height 3.
		/// </summary>
		public override Rect GetBounds(Size size) {
			double thickness = GetPenThickness();
			return new Rect(Math.Min((double)_Start.X, (double)_End.X) - thickness / 2, Math.Min((double)_Start.Y, (double)_End.Y) - thickness / 2,
				Math.Abs((double)_Start.X - (double)_End.X) + 1 + thickness,
				Math.Abs((double)_Start.Y - (double)_End.Y) + 1 + thickness);
		}
	}
}
