/*
 * Draws an arrow by handing its start point, side length, angle, colors and opacities to an
 * ArrowShape, which does the actual painting and bounds measurement. Both colors are converted to
 * GDI colors each time a shape is built.
 */
using System.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Shapes;
using DevExpress.ZenmeRix.Platform.Drawing;
using Color = DevExpress.ZenmeRix.Platform.Drawing.Color;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawArrowAction : DrawingAction {
		PointProperty _StartPoint;
		DoubleProperty _SideLength;
		Color _FillColor;
		Color _BorderColor;
		double _FillColorOpacity = 0.5;
		double _BorderColorOpacity = 0.5;
		double _Angle;
		ArrowShape _Arrow;
		public DrawArrowAction(Color fillColor, Color borderColor, double fillColorOpacity, double borderColorOpacity, PointProperty startPoint, DoubleProperty sideLength, double angle) {
			this._FillColor = fillColor;
			this._BorderColor = borderColor;
			this._StartPoint = startPoint;
			this._SideLength = sideLength;
			this._FillColorOpacity = fillColorOpacity;
			this._BorderColorOpacity = borderColorOpacity;
			this._Angle = angle;
		}
		/// <summary>
		/// Bounds come from the shape cached by Arrow, while Draw builds a fresh shape on every
		/// call.
		/// </summary>
		public override Rect GetBounds(Size size) {
			return this.Arrow.GetBounds();
		}
		Rect GetArrowRect(double offsetX, double offsetY, double wh) {
			return new Rect(_StartPoint.X - offsetX, _StartPoint.Y - offsetY, wh, wh);
		}
		public override void Draw(Graphics g) {
			GetArrow().Draw(g);
		}
		ArrowShape GetArrow() {
			System.Drawing.Color fillColor = _FillColor.ConvertTo<System.Drawing.Color>();
			System.Drawing.Color borderColor = _BorderColor.ConvertTo<System.Drawing.Color>();
			return new ArrowShape(_StartPoint, _SideLength, _Angle, fillColor, borderColor, _FillColorOpacity, _BorderColorOpacity);
		}
		/// <summary>
		/// Built lazily on first use; later calls return that same instance and never rebuild it.
		/// </summary>
		ArrowShape Arrow {
			get {
				if(_Arrow == null)
					_Arrow = GetArrow();
				return _Arrow;
			}
		}
	}
}
