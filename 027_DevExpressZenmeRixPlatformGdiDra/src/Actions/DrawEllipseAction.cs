/*
 * Draws an ellipse from a center and two radii, outlining it with an optional pen and filling it
 * with an optional solid brush. GetBounds pads each radius by the pen thickness, while drawing
 * uses the unpadded radii, so the reported area includes the stroke. Either part is skipped when
 * its color property is null, and the smoothing mode is restored after drawing.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
using EngDrawingLib = DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawEllipseAction : DrawingAction {
		EngDrawingLib.ColorProperty _FillColor;
		EngDrawingLib.ColorProperty _PenColor;
		EngDrawingLib.DoubleProperty _PenThickness;
		EngDrawingLib.DoubleProperty _PenOpacity;
		EngDrawingLib.DoubleProperty _CenterX;
		EngDrawingLib.DoubleProperty _CenterY;
		EngDrawingLib.DoubleProperty _RadiusX;
		EngDrawingLib.DoubleProperty _RadiusY;
		public DrawEllipseAction(EngDrawingLib.ColorProperty fillColor, EngDrawingLib.ColorProperty penColor, 
			EngDrawingLib.DoubleProperty penThickness, EngDrawingLib.DoubleProperty centerX, EngDrawingLib.DoubleProperty centerY, EngDrawingLib.DoubleProperty radiusX, EngDrawingLib.DoubleProperty radiusY) {
			this._FillColor = fillColor;
			this._PenColor = penColor;
			this._PenThickness = penThickness;
			this._CenterX = centerX;
			this._CenterY = centerY;
			this._RadiusX = radiusX;
			this._RadiusY = radiusY;
		}
		/// <summary>
		/// Chains to the constructor above, then sets the pen opacity that the other constructor
		/// leaves null.
		/// </summary>
		public DrawEllipseAction(EngDrawingLib.ColorProperty fillColor, EngDrawingLib.ColorProperty penColor, 
			EngDrawingLib.DoubleProperty penThickness, EngDrawingLib.DoubleProperty penOpacity, 
			EngDrawingLib.DoubleProperty centerX, EngDrawingLib.DoubleProperty centerY, EngDrawingLib.DoubleProperty radiusX, EngDrawingLib.DoubleProperty radiusY) 
			:this(fillColor, penColor, penThickness, centerX, centerY, radiusX, radiusY){
			this._PenOpacity = penOpacity;
		}
		public override Rect GetBounds(EngDrawingLib.Size size) {
			return GetBounds(true);
		}
		/// <summary>
		/// For center (50,40), radii 10 and 5 and thickness 2, padding gives origin (38,33) and
		/// size 24 by 14; without padding it gives (40,35) and 20 by 10.
		/// </summary>
		Rect GetBounds(bool useThinkness) {
			double rX = _RadiusX.Value;
			double rY = _RadiusY.Value;
			if(_PenThickness != null) {
				if(useThinkness) {
					double penThickness = _PenThickness.Value;
					rX += penThickness;
					rY += penThickness;
				}
			}
			double x = _CenterX.Value - rX;
			double y = _CenterY.Value - rY;
			double width = rX * 2;
			double height =  rY * 2;
			return new Rect(x, y, width, height);
		}
		public override void Draw(System.Drawing.Graphics g) {
			AntiAlias(g);
			try {
				Pen pen = null;
				EngDrawingLib.Color color = EngDrawingLib.Color.Zero;
				if(_PenColor != null) {
					color = _PenColor.Value;
					if(_PenOpacity != null) {
						// Alpha is 255 times the opacity, truncated, and the pen width below is
						// truncated to a whole number.
						color = EngDrawingLib.Color.FromArgb((int)(255 * _PenOpacity.Value), color);
					}
					pen = GdiUtils.CreateGdiPen(color);
					if(_PenThickness != null) {
						pen.Width = (float)(int)_PenThickness.Value;
					}
				}
				Brush brush = null;
				if(_FillColor != null) {
					brush = GdiUtils.CreateGdiSolidBrush(_FillColor.Value);
				}
				Rect rect = GetBounds(false);
				if(pen != null) {
					g.DrawEllipse(pen, (float)rect.X, (float)rect.Y, (float)rect.Width, (float)rect.Height);
				}
				// The fill is painted after the outline and over it.
				if(brush != null) {
					g.FillEllipse(brush, (float)rect.X, (float)rect.Y, (float)rect.Width, (float)rect.Height);
				}
			}
			finally {
				RestoreSmoothingMode(g);
			}
		}
	}
}
