using System;
using DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
using System.Drawing.Drawing2D;
using Size = DevExpress.ZenmeRix.Platform.Drawing.Size;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	/// <summary>
	/// Rectangle with a solid or a horizontal two-color gradient fill, an optional outline and,
	/// with a corner radius, rounded corners.
	/// </summary>
	class DrawRectangleAction : DrawingAction {
		ColorProperty _FillColor;
		ColorProperty _EndFillColor;
		DoubleProperty _FillOpacity;
		ColorProperty _PenColor;
		DoubleProperty _PenOpacity;
		DoubleProperty _PenThickness;
		Rect _Rect;
		DoubleProperty _CornerRadius;
		/// <summary>
		/// A gradient needs both colors; with one missing there is no fill.
		/// </summary>
		public DrawRectangleAction(ColorProperty startFillColor, ColorProperty endFillColor, ColorProperty penColor, Rect rect)
			: this(endFillColor != null ? startFillColor : null, null, penColor, null, null, rect) {
			_EndFillColor = endFillColor;
		}
		public DrawRectangleAction(ColorProperty fillColor, ColorProperty penColor, Rect rect)
			: this(fillColor, null, penColor, null, null, rect) {
		}
		public DrawRectangleAction(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, Rect rect) {
			_FillColor = fillColor;
			_FillOpacity = fillOpacity;
			_PenColor = penColor;
			_PenOpacity = penOpacity;
			_PenThickness = penThickness;
			_Rect = rect;
		}
		public DoubleProperty CornerRadius {
			get { return _CornerRadius; }
			set { _CornerRadius = value; }
		}
		double GetPenThickness() {
			if(_PenThickness != null)
				return _PenThickness.Value;
			return 1;
		}
		Brush CreateFillBrush(Rectangle gdiRect) {
			if(_FillColor == null)
				return null;
			if(_EndFillColor != null) {
				// A gradient brush cannot span less than a pixel.
				if(gdiRect.Width <= 0 || gdiRect.Height <= 0)
					return null;
				return GdiUtils.CreateGdiGradientBrush(_Rect, _FillColor.Value, _EndFillColor.Value);
			}
			if(_FillOpacity != null)
				return GdiUtils.CreateGdiSolidBrush(_FillColor.Value, _FillOpacity.Value);
			return GdiUtils.CreateGdiSolidBrush(_FillColor.Value);
		}
		/// <summary>
		/// Quarter arcs at the four corners; the radius shrinks to fit a small rectangle.
		/// </summary>
		GraphicsPath CreateRoundedPath(RectangleF rect, double radius) {
			float diameter = (float)Math.Min(radius * 2, Math.Min(rect.Width, rect.Height));
			GraphicsPath path = new GraphicsPath();
			path.AddArc(rect.Left, rect.Top, diameter, diameter, 180, 90);
			path.AddArc(rect.Right - diameter, rect.Top, diameter, diameter, 270, 90);
			path.AddArc(rect.Right - diameter, rect.Bottom - diameter, diameter, diameter, 0, 90);
			path.AddArc(rect.Left, rect.Bottom - diameter, diameter, diameter, 90, 90);
			path.CloseFigure();
			return path;
		}
		public override void Draw(System.Drawing.Graphics g) {
			Rectangle gdiRect = GdiUtils.ToGdiRectangle(_Rect);
			RectangleF gdiRectF = (RectangleF)GdiUtils.ToGdiRectangleF(_Rect);
			double radius = _CornerRadius != null ? _CornerRadius.Value : 0;
			using(Brush brush = CreateFillBrush(gdiRect))
			using(Pen pen = GdiUtils.CreateGdiPen(_PenColor, _PenOpacity, _PenThickness)) {
				if(radius <= 0 || gdiRectF.Width <= 0 || gdiRectF.Height <= 0) {
					// The fill goes first so the outline is painted over its edge.
					if(brush != null)
						g.FillRectangle(brush, gdiRectF);
					if(pen != null)
						g.DrawRectangle(pen, gdiRectF.X, gdiRectF.Y, gdiRectF.Width, gdiRectF.Height);
					return;
				}
				AntiAlias(g);
				try {
					using(GraphicsPath path = CreateRoundedPath(gdiRectF, radius)) {
						if(brush != null)
							g.FillPath(brush, path);
						if(pen != null)
							g.DrawPath(pen, path);
					}
				}
				finally {
					RestoreSmoothingMode(g);
				}
			}
		}
		/// <summary>
		/// An outline grows the area by its thickness on every side, as for polygons.
		/// </summary>
		public override Rect GetBounds(Size size) {
			Rect result = _Rect;
			if(_PenColor != null) {
				double thickness = GetPenThickness();
				result.Inflate(thickness, thickness);
			}
			return result;
		}
	}
}
