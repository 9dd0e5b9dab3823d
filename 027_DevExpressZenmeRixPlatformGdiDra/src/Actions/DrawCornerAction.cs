/*
 * Draws an L-shaped corner: two straight legs meet at a corner point, and the direction decides
 * which way each leg runs. Draw and GetBounds read the same corner point, leg lengths and pen
 * thickness. GetCornerPoints returns null and GetBounds returns an empty rect when the corner
 * point or width is missing, or for any direction other than the four handled ones. The pen takes
 * the given color with its alpha replaced from the opacity, and the stroke is anti-aliased, with
 * the earlier smoothing mode restored afterwards.
 */
using DevExpress.ZenmeRix.Platform.Drawing;
using EngDrawingLib = DevExpress.ZenmeRix.Platform.Drawing;
using System.Drawing;
namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions {
	class DrawCornerAction : DrawingAction {
		EngDrawingLib.ColorProperty _PenColor;
		EngDrawingLib.DoubleProperty _PenThickness;
		EngDrawingLib.DoubleProperty _PenOpacity;
		EngDrawingLib.DoubleProperty _Width;
		EngDrawingLib.DoubleProperty _Height;
		EngDrawingLib.PointProperty _CornerPoint;
		EngDrawingLib.CornerDirection _Direction = EngDrawingLib.CornerDirection.None;
		/// <summary>
		/// Uses one length for both legs.
		/// </summary>
		public DrawCornerAction(EngDrawingLib.CornerDirection direction, EngDrawingLib.ColorProperty penColor, 
			EngDrawingLib.DoubleProperty penThickness, EngDrawingLib.DoubleProperty penOpacity, EngDrawingLib.DoubleProperty sideLength, EngDrawingLib.PointProperty cornerPoint)
			: this(direction, penColor, penThickness, penOpacity, sideLength, sideLength, cornerPoint) {
		}
		public DrawCornerAction(EngDrawingLib.CornerDirection direction, EngDrawingLib.ColorProperty penColor,
			EngDrawingLib.DoubleProperty penThickness, EngDrawingLib.DoubleProperty penOpacity, EngDrawingLib.DoubleProperty width, EngDrawingLib.DoubleProperty height, EngDrawingLib.PointProperty cornerPoint) {
			_Direction = direction;
			_PenColor = penColor;
			_PenThickness = penThickness;
			_PenOpacity = penOpacity;
			_Width = width;
			_Height = height;
			_CornerPoint = cornerPoint;
		}
		public override Rect GetBounds(EngDrawingLib.Size size) {
			if(_CornerPoint == null || _Width == null)
				return Rect.Empty;
			// Thickness defaults to 1 when no thickness property is given.
			double x = _CornerPoint.X, y = _CornerPoint.Y, thikness = 1;
			if(_PenThickness != null) thikness = _PenThickness.Value;
			double  w = _Width.Value, h = _Height.Value, ww = w + thikness, hh = h + thikness;
			// Each rect spans the leg lengths plus the thickness, and starts one thickness before
			// the corner on the sides where no leg extends. For example, RightBottom at (10,10)
			// with legs of 5 and thickness 1 gives origin (9,9) and size 6 by 6.
			if(_Direction == EngDrawingLib.CornerDirection.RightBottom) {
				return new Rect(x - thikness, y - thikness, ww, hh);
			} else if(_Direction == EngDrawingLib.CornerDirection.LeftBottom) {
				return new Rect(x - w, y - thikness, ww, hh);
			} else if(_Direction == EngDrawingLib.CornerDirection.LeftTop) {
				return new Rect(x - w, y - h, ww, hh);
			} else if(_Direction == EngDrawingLib.CornerDirection.RightTop) {
				return new Rect(x - thikness, y - h, ww, hh);
			} else {
				return Rect.Empty;
			}
		}
		public override void Draw(System.Drawing.Graphics g) {
			AntiAlias(g);
			try {
				Pen pen = null;
				EngDrawingLib.Color color = EngDrawingLib.Color.Zero;
				if(_PenColor != null) {
					color = _PenColor.Value;
					if(_PenOpacity != null) {
						// The opacity scales 255 to give the alpha, so 0.5 gives 127.
						color = EngDrawingLib.Color.FromArgb((int)(255 * _PenOpacity.Value), color);
					}
					pen = GdiUtils.CreateGdiPen(color);
					if(_PenThickness != null) {
						// The thickness is truncated to a whole number, so 2.7 becomes 2.
						pen.Width = (float)(int)_PenThickness.Value;
					}
				}
				System.Drawing.Point[] pnts = GetCornerPoints();
				g.DrawLines(pen, pnts);
			}
			finally {
				RestoreSmoothingMode(g);
			}
		}
		System.Drawing.Point[] GetCornerPoints() {
			if(_CornerPoint == null || _Width == null)
				return null;
			// Coordinates and lengths are truncated to integers.
			int x = (int)_CornerPoint.X, y = (int)_CornerPoint.Y;
			int w = (int)_Width.Value, h = (int)_Height.Value;
			// Points run from the end of one leg, through the corner, to the end of the other;
			// RightBottom at (10,10) with legs of 5 gives (10,15), (10,10), (15,10).
			if(_Direction == EngDrawingLib.CornerDirection.RightBottom) {
				return new System.Drawing.Point[] {
						new System.Drawing.Point(x, y +  h),
						new System.Drawing.Point(x, y),
						new System.Drawing.Point(x + w, y)
				};
			} else if(_Direction == EngDrawingLib.CornerDirection.LeftBottom) {
				return new System.Drawing.Point[] {
						new System.Drawing.Point(x - w, y),
						new System.Drawing.Point(x, y),
						new System.Drawing.Point(x, y + h)
				};
			} else if(_Direction == EngDrawingLib.CornerDirection.LeftTop) {
				return new System.Drawing.Point[] {
						new System.Drawing.Point(x, y - h),
						new System.Drawing.Point(x, y),
						new System.Drawing.Point(x - w, y)						
					};
			} else if(_Direction == EngDrawingLib.CornerDirection.RightTop) {
				return new System.Drawing.Point[] {
						new System.Drawing.Point(x + w, y),
						new System.Drawing.Point(x, y),
						new System.Drawing.Point(x, y - h)
				};
			} else {
				return null;
			}
		}
	}
}
