/*
 * Records drawing requests as deferred action objects instead of painting at once: each public
 * draw method binds its property arguments to one wrapped IDrawingActionContainter, then hands
 * that container a newly built action for the shape, text or image. The many overloads funnel into
 * a few full-parameter versions that fill in defaults such as solid line style, thickness 1 and
 * null opacity. Container calls are forwarded unchanged, except that binding skips null
 * properties. Dispose closes the wrapped container and clears it, so the surface must not be drawn
 * on afterwards.
 */
using System;
using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing.Actions;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Platform.Gdi.Drawing;
using SD = System.Drawing;
using DevExpress.ZenmeRix.Platform.Drawing.Operators;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing {
	/// <summary>
	/// Implements both the drawing surface and the container interface, so it can be handed
	/// wherever a container is expected while still forwarding to the one it wraps.
	/// </summary>
	internal class GdiDrawingSurface : IDrawingSurface, IDrawingActionContainter {
		/// <summary>
		/// Receives every action and binding; null after Dispose.
		/// </summary>
		IDrawingActionContainter container;
		public GdiDrawingSurface(IDrawingActionContainter obj) {
			this.container = obj;
		}
		void AddDrawingAction(DrawingAction action) {
			container.AddDrawingAction(action);
		}
		/// <summary>
		/// Skipping null lets overloads pass optional properties, such as opacity, as null without
		/// the container seeing them.
		/// </summary>
		void BindProperty(Property p) {
			if(p != null) {
				container.BindProperty(p);
			}
		}
		void IDrawingActionContainter.AddDrawingAction(DrawingAction action) {
			AddDrawingAction(action);
		}
		void IDrawingActionContainter.BindProperty(Property p) {
			BindProperty(p);
		}
		/// <summary>
		/// The object returned here is the token that must later be passed back to EndContainer for
		/// the same nesting level.
		/// </summary>
		object IDrawingActionContainter.BeginContainer(Point location, Size size) {
			return container.BeginContainer(location, size);
		}
		void IDrawingActionContainter.EndContainer(object obj) {
			container.EndContainer(obj);
		}
		/// <summary>
		/// The null check makes closing after Dispose do nothing.
		/// </summary>
		void IDrawingActionContainter.Close() {
			if(container != null) {
				container.Close();
			}
		}
		#region IDrawingSurface Members
		public void DrawPixel(ColorProperty penColor, Point p) {
			DrawPixel(penColor, p, null);
		}
		public void DrawPixel(ColorProperty penColor, Point p, DoubleProperty penOpacity) {
			BindProperty(penColor);
			BindProperty(penOpacity);
			AddDrawingAction(new DrawPixelAction(penColor, penOpacity, p));
		}
		public void DrawLine(ColorProperty penColor, Point p0, Point p1) {
			DrawLine(penColor, p0, p1, LineStyle.Solid);
		}
		public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity) {
			DrawLine(penColor, p0, p1, penOpacity, LineStyle.Solid);
		}
		public void DrawLine(ColorProperty penColor, DoubleProperty penThickness, Point p0, Point p1) {
			DrawLine(penColor, penThickness, p0, p1, LineStyle.Solid);
		}
		public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, DoubleProperty thickness) {
			DrawLine(penColor, p0, p1, penOpacity, thickness, LineStyle.Solid);
		}
		public void DrawLine(ColorProperty penColor, Point p0, Point p1, LineStyle lineStyle) {
			DrawLine(penColor, p0, p1, null, lineStyle);
		}
		public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, LineStyle lineStyle) {
			// The literal 1 becomes the thickness DoubleProperty through a conversion, so lines
			// default to one unit wide.
			DrawLine(penColor, p0, p1, penOpacity, 1, lineStyle);
		}
		public void DrawLine(ColorProperty penColor, DoubleProperty penThickness, Point p0, Point p1, LineStyle lineStyle) {
			DrawLine(penColor, p0, p1, null, penThickness, lineStyle);
		}
		public void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, DoubleProperty thickness, LineStyle lineStyle) {
			BindProperty(penColor);
			BindProperty(penOpacity);
			BindProperty(thickness);
			AddDrawingAction(new DrawLineAction(penColor, penOpacity, thickness, p0, p1, lineStyle));
		}
		/// <summary>
		/// Returns without drawing if any coordinate is null; the endpoints are read from the
		/// properties' current Value when the action is built.
		/// </summary>
		public void DrawLine(ColorProperty penColor, DoubleProperty x1, DoubleProperty y1, DoubleProperty x2, DoubleProperty y2, DoubleProperty penOpacity, DoubleProperty thickness) {
			if(x1 == null || y1 == null || x2 == null || y2 == null)
				return;
			BindProperty(x1);
			BindProperty(y1);
			BindProperty(x2);
			BindProperty(y2);
			BindProperty(thickness);
			AddDrawingAction(new DrawLineAction(penColor, penOpacity, thickness, new Point(x1.Value, y1.Value), new Point(x2.Value, y2.Value)));
		}
		public void DrawLines(ColorProperty penColor, DoubleProperty thickness, IEnumerable<Point> points) {
			BindProperty(penColor);
			BindProperty(thickness);
			AddDrawingAction(new DrawLinesAction(penColor, thickness, points));
		}
		public void DrawPolygon(ColorProperty fillColor, ColorProperty penColor, IEnumerable<Point> points) {
			// Supplies a pen thickness of 1.0 when none is given.
			DrawPolygon(fillColor, penColor, new DoubleProperty(1.0), points);
		}
		/// <summary>
		/// The fill action is queued before the outline action; a null color skips its part, so two
		/// null colors queue nothing.
		/// </summary>
		public void DrawPolygon(ColorProperty fillColor, ColorProperty penColor, DoubleProperty penThickness, IEnumerable<Point> points) {
			if(fillColor != null) {
				BindProperty(fillColor);
				AddDrawingAction(new FillPolygonAction(fillColor, points));
			}
			if(penColor != null) {
				BindProperty(penColor);
				AddDrawingAction(new DrawPolygonAction(penColor, penThickness, points));
			}
		}
		public void DrawString(string text, string fontName, double emSize, ColorProperty foregroundColor, Point point) {
			DrawString(text, fontName, emSize, FontStyle.Normal, foregroundColor, point);
		}
		public void DrawString(string text, string fontName, double emSize, ColorProperty foregroundColor, Point point, bool useDisplayFormat) {
			DrawString(text, fontName, emSize, FontStyle.Normal, foregroundColor, point, useDisplayFormat);
		}
		public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Point point) {
			DrawString(text, fontName, emSize, style, foregroundColor, point, false);
		}
		public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Rect rect) {
			DrawString(text, fontName, emSize, style, foregroundColor, rect, false);
		}
		public void DrawString(string text, string fontName, double emSize, FontStyle style, bool wrapText, ColorProperty foregroundColor, Rect rect) {
			DrawString(text, fontName, emSize, style, foregroundColor, rect, false, wrapText);
		}
		public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Point point, bool useDisplayFormat) {
			BindProperty(foregroundColor);
			// The em size is narrowed to float for the action.
			AddDrawingAction(new DrawStringAction(text, fontName, (float)emSize, style, foregroundColor, point, useDisplayFormat));
		}
		public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Rect rect, bool useDisplayFormat) {
			BindProperty(foregroundColor);
			AddDrawingAction(new DrawStringAction(text, fontName, (float)emSize, style, foregroundColor, rect, useDisplayFormat));
		}
		public void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Rect rect, bool useDisplayFormat, bool wrapText) {
			BindProperty(foregroundColor);
			AddDrawingAction(new DrawStringAction(text, fontName, (float)emSize, style, foregroundColor, rect, useDisplayFormat, wrapText));
		}
		/// <summary>
		/// Unlike DrawPolygon, neither color is checked for null, so a fill action and an outline
		/// action are always queued, fill first.
		/// </summary>
		public void DrawBezier(ColorProperty fillColor, ColorProperty penColor, IEnumerable<Point> points) {
			BindProperty(fillColor);
			AddDrawingAction(new FillBezierAction(fillColor, points));
			BindProperty(penColor);
			AddDrawingAction(new DrawBezierAction(penColor, points));
		}
		public void DrawBezierLine(ColorProperty penColor, IEnumerable<Point> points) {
			DrawBezierLine(penColor, points, 1.0);
		}
		public void DrawBezierLine(ColorProperty penColor, IEnumerable<Point> points, double lineWidth) {
			BindProperty(penColor);
			AddDrawingAction(new DrawBezierLineAction(penColor, points, lineWidth));
		}
		/// <summary>
		/// Queues the curve first, then adds an arrowhead only when exactly four points are given;
		/// for points A, B, C, D the head is built from C toward D and drawn as a polygon filled
		/// and outlined in the pen color.
		/// </summary>
		public void DrawBezierLineWithArrowCap(ColorProperty penColor, IEnumerable<Point> points) {
			DrawBezierLine(penColor, points);
			// Copying into a list enumerates the points a second time after DrawBezierLine has
			// used them.
			List<Point> pointList = new List<Point>(points);
			if(pointList == null || pointList.Count != 4)
				return;
			List<Point> arrowPoints = ArrowCapHelper.CalculateArrowCap(pointList[2], pointList[3]);
			DrawPolygon(penColor, penColor, arrowPoints);
		}
		/// <summary>
		/// Closes the wrapped container and drops the reference; a second call finds it null and
		/// does nothing.
		/// </summary>
		public void Dispose() {
			if(container != null)
				container.Close();
			container = null;
		}
		public void DrawRectangle(ColorProperty startFillColor, ColorProperty endFillColor, ColorProperty penColor, Rect rect) {
			BindProperty(startFillColor);
			BindProperty(endFillColor);
			// Takes two fill colors, a start and an end, and binds only those two.
			DrawRectangleAction action = new DrawRectangleAction(startFillColor, endFillColor, penColor, rect);
			AddDrawingAction(action);
		}
		public void DrawRectangle(ColorProperty fillColor, ColorProperty penColor, Rect rect) {
			BindProperty(fillColor);
			BindProperty(penColor);
			DrawRectangleAction action = new DrawRectangleAction(fillColor, penColor, rect);
			AddDrawingAction(action);
		}
		public void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, Rect rect) {
			DrawRectangle(fillColor, fillOpacity, penColor, penOpacity, penThickness, rect, null);
		}
		/// <summary>
		/// Binds all five color, opacity and thickness properties before building the action, then
		/// attaches the corner radius.
		/// </summary>
		public void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, Rect rect, DoubleProperty corderRadius) {
			BindProperty(fillColor);
			BindProperty(penColor);
			BindProperty(penThickness);
			BindProperty(fillOpacity);
			BindProperty(penOpacity);
			DrawRectangleAction action = new DrawRectangleAction(fillColor, fillOpacity, penColor, penOpacity, penThickness, rect);
			// The radius is set after construction; the overload without a radius passes null
			// here.
			action.CornerRadius = corderRadius;
			AddDrawingAction(action);
		}
		/// <summary>
		/// Converts the bounding box into a center and radii: x=10, y=20, width=40, height=30 gives
		/// center (30, 35) and radii 20 and 15, all wrapped as fixed properties.
		/// </summary>
		public void DrawEllipse(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, double x, double y, double width, double height) {
			BindProperty(fillColor);
			BindProperty(penColor);
			BindProperty(penThickness);
			double halfWidth = width / 2;
			double halfHeight = height / 2;
			AddDrawingAction(new DrawEllipseAction(fillColor, penColor, penThickness, new DoubleProperty(x + halfWidth), new DoubleProperty(y + halfHeight), new DoubleProperty(halfWidth), new DoubleProperty(halfHeight)));
		}
		/// <summary>
		/// Passes a null fill so only the outline is drawn; the center is fixed at call time while
		/// the radii stay as bound properties.
		/// </summary>
		public void DrawCircumference(ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, double centerX, double centerY, DoubleProperty radiusX, DoubleProperty radiusY) {
			BindProperty(penColor);
			BindProperty(penOpacity);
			BindProperty(penThickness);
			BindProperty(radiusX);
			BindProperty(radiusY);
			AddDrawingAction(new DrawEllipseAction(null, penColor, penThickness, penOpacity, new DoubleProperty(centerX), new DoubleProperty(centerY), radiusX, radiusY));
		}
		/// <summary>
		/// Works at once rather than through the container: converts to a GDI bitmap, clones the
		/// given region in the same pixel format and wraps the result; returns null if the image is
		/// null or cannot be converted.
		/// </summary>
		public Image GetCroppedImage(Image image, Rect rect) {
			if(image == null)
				return null;
			SD.Bitmap sdImage = image.ConvertTo<SD.Bitmap>();
			if(sdImage == null)
				return null;
			SD.Rectangle sdRect = rect.ConvertTo<SD.Rectangle>();
			SD.Bitmap destImage = sdImage.Clone(sdRect, sdImage.PixelFormat);
			return Image.ConvertFrom(destImage);
		}
		public void DrawImage(Image image, Rect rect) {
			DrawImage(image, rect, (DoubleProperty)null);
		}
		public void DrawImage(Image image, Rect destRect, Rect srcRect) {
			DrawImage(image, destRect, srcRect, (DoubleProperty)null);
		}
		public void DrawImage(Image image, Rect rect, DoubleProperty imageOpacity) {
			DrawImage(image, rect, Rect.Empty, imageOpacity);
		}
		/// <summary>
		/// Returns without drawing when the image is null or cannot be converted; both rectangles
		/// are converted to float GDI rectangles before the action is built.
		/// </summary>
		public void DrawImage(Image image, Rect destRect, Rect srcRect, DoubleProperty imageOpacity) {
			if(image == null) 
				return;
			SD.Image sdImage = image.ConvertTo<SD.Image>();
			if(sdImage == null) return;
			SD.RectangleF sdDestRect = destRect.ConvertTo<SD.RectangleF>();
			SD.RectangleF sdSrcRect = srcRect.ConvertTo<SD.RectangleF>();
			BindProperty(imageOpacity);
			AddDrawingAction(new DrawImageAction(sdImage, sdDestRect, sdSrcRect, imageOpacity));
		}
		/// <summary>
		/// Queues a clear of the converted GDI image and then rebuilds the caller's Image from that
		/// same converted object, which the queued action targets.
		/// </summary>
		public void ClearImage(ColorProperty color, ref Image image) {
			if(image == null)
				return;
			SD.Image sdImage = image.ConvertTo<SD.Image>();
			if(sdImage == null)
				return;
			AddDrawingAction(new ClearImageAction(sdImage, color));
			image = Image.ConvertFrom(sdImage);
		}
		public void DrawCorner(CornerDirection direction, ColorProperty penColor, DoubleProperty penThickness, DoubleProperty penOpacity, DoubleProperty sideLength, PointProperty cornerPoint) {
			BindProperty(penColor);
			BindProperty(penThickness);
			BindProperty(penOpacity);
			BindProperty(sideLength);
			BindProperty(cornerPoint);
			AddDrawingAction(new DrawCornerAction(direction, penColor, penThickness, penOpacity, sideLength, cornerPoint));
		}
		/// <summary>
		/// Reuses the corner action with separate width and height properties in place of one side
		/// length, with no opacity.
		/// </summary>
		public void DrawSelectionBar(CornerDirection direction, ColorProperty penColor, DoubleProperty penThickness, DoubleProperty widthProperty, DoubleProperty heightProperty, PointProperty cornerPoint) {
			BindProperty(penColor);
			AddDrawingAction(new DrawCornerAction(direction, penColor, penThickness, null, widthProperty, heightProperty, cornerPoint));
		}
		/// <summary>
		/// The colors' Value is read now, so a null fill or border color throws
		/// NullReferenceException, and later changes to either color are not seen by the action.
		/// </summary>
		public void DrawArrow(ColorProperty fillColor, ColorProperty borderColor, double fillColorOpacity, double borderColorOpacity, ConvertablePointProperty startPoint, DoubleProperty sideLength, double angle) {
			BindProperty(startPoint);
			BindProperty(sideLength);
			AddDrawingAction(new DrawArrowAction(fillColor.Value, borderColor.Value, fillColorOpacity, borderColorOpacity, startPoint, sideLength, angle));
		}
		/// <summary>
		/// Returns without drawing if any of the four bounds is null; their current values form the
		/// rectangle when the action is built.
		/// </summary>
		public void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, DoubleProperty left, DoubleProperty top, DoubleProperty width, DoubleProperty height) {
			if(left == null || top == null || width == null || height == null)
				return;
			BindProperty(left);
			BindProperty(top);
			BindProperty(width);
			BindProperty(height);
			BindProperty(penThickness);
			AddDrawingAction(new DrawRectangleAction(fillColor, fillOpacity, penColor, penOpacity, penThickness, new Rect(left.Value, top.Value, width.Value, height.Value)));
		}
		/// <summary>
		/// Always throws NotImplementedException on this surface.
		/// </summary>
		public void DrawObject<TObject>(TObject obj) {
			throw new NotImplementedException("IDrawingSurface.DrawObject<TObject> method is not implemented for GDI platform.");
		}
		#endregion
		#region IDrawingSurface Members
		/// <summary>
		/// Places text by line number and offset rather than by a point.
		/// </summary>
		public void OverlayText(string text, int lineNumber, int offset, ColorProperty textColor, bool bold) {
			BindProperty(textColor);
			AddDrawingAction(new OverlayTextAction(text, textColor, lineNumber, offset, bold));
		}
		#endregion
	}
}
