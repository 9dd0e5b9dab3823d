// Stand-in of the platform drawing API's contracts: the drawing surface both back-ends implement, visual objects and their hosts.
using System;
using System.Collections.Generic;

namespace DevExpress.ZenmeRix.Platform.Drawing {
	/// <summary>
	/// The requests both back-ends (GDI and WPF) answer; disposing it ends the drawing.
	/// </summary>
	public interface IDrawingSurface : IDisposable {
		void DrawPixel(ColorProperty penColor, Point p);
		void DrawPixel(ColorProperty penColor, Point p, DoubleProperty penOpacity);
		void DrawLine(ColorProperty penColor, Point p0, Point p1);
		void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity);
		void DrawLine(ColorProperty penColor, DoubleProperty penThickness, Point p0, Point p1);
		void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, DoubleProperty thickness);
		void DrawLine(ColorProperty penColor, Point p0, Point p1, LineStyle lineStyle);
		void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, LineStyle lineStyle);
		void DrawLine(ColorProperty penColor, DoubleProperty penThickness, Point p0, Point p1, LineStyle lineStyle);
		void DrawLine(ColorProperty penColor, Point p0, Point p1, DoubleProperty penOpacity, DoubleProperty thickness, LineStyle lineStyle);
		void DrawLine(ColorProperty penColor, DoubleProperty x1, DoubleProperty y1, DoubleProperty x2, DoubleProperty y2, DoubleProperty penOpacity, DoubleProperty thickness);
		void DrawLines(ColorProperty penColor, DoubleProperty thickness, IEnumerable<Point> points);
		void DrawPolygon(ColorProperty fillColor, ColorProperty penColor, IEnumerable<Point> points);
		void DrawPolygon(ColorProperty fillColor, ColorProperty penColor, DoubleProperty penThickness, IEnumerable<Point> points);
		void DrawString(string text, string fontName, double emSize, ColorProperty foregroundColor, Point point);
		void DrawString(string text, string fontName, double emSize, ColorProperty foregroundColor, Point point, bool useDisplayFormat);
		void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Point point);
		void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Rect rect);
		void DrawString(string text, string fontName, double emSize, FontStyle style, bool wrapText, ColorProperty foregroundColor, Rect rect);
		void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Point point, bool useDisplayFormat);
		void DrawString(string text, string fontName, double emSize, FontStyle style, ColorProperty foregroundColor, Rect rect, bool useDisplayFormat);
		void DrawBezier(ColorProperty fillColor, ColorProperty penColor, IEnumerable<Point> points);
		void DrawBezierLine(ColorProperty penColor, IEnumerable<Point> points);
		void DrawBezierLine(ColorProperty penColor, IEnumerable<Point> points, double lineWidth);
		void DrawBezierLineWithArrowCap(ColorProperty penColor, IEnumerable<Point> points);
		void DrawRectangle(ColorProperty startFillColor, ColorProperty endFillColor, ColorProperty penColor, Rect rect);
		void DrawRectangle(ColorProperty fillColor, ColorProperty penColor, Rect rect);
		void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, Rect rect);
		void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, Rect rect, DoubleProperty corderRadius);
		void DrawEllipse(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, double x, double y, double width, double height);
		void DrawCircumference(ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, double centerX, double centerY, DoubleProperty radiusX, DoubleProperty radiusY);
		Image GetCroppedImage(Image image, Rect rect);
		void DrawImage(Image image, Rect rect);
		void DrawImage(Image image, Rect destRect, Rect srcRect);
		void DrawImage(Image image, Rect rect, DoubleProperty imageOpacity);
		void ClearImage(ColorProperty color, ref Image image);
		void DrawCorner(CornerDirection direction, ColorProperty penColor, DoubleProperty penThickness, DoubleProperty penOpacity, DoubleProperty sideLength, PointProperty cornerPoint);
		void DrawSelectionBar(CornerDirection direction, ColorProperty penColor, DoubleProperty penThickness, DoubleProperty widthProperty, DoubleProperty heightProperty, PointProperty cornerPoint);
		void DrawArrow(ColorProperty fillColor, ColorProperty borderColor, double fillColorOpacity, double borderColorOpacity, ConvertablePointProperty startPoint, DoubleProperty sideLength, double angle);
		void DrawRectangle(ColorProperty fillColor, DoubleProperty fillOpacity, ColorProperty penColor, DoubleProperty penOpacity, DoubleProperty penThickness, DoubleProperty left, DoubleProperty top, DoubleProperty width, DoubleProperty height);
		void DrawObject<TObject>(TObject obj);
		void OverlayText(string text, int lineNumber, int offset, ColorProperty textColor, bool bold);
	}

	public interface IDrawingSurfaceProvider {
		IDrawingSurface CreateDrawingSurface<T>(T context);
	}

	public interface IClipRegionValidator {
	}

	public interface IVisualObject {
		void Render(IDrawingSurface surface);
		Size GetSize();
		bool IsOutsideViewBounds();
		void SetClipRegions(IClipRegionValidator validator);
	}

	/// <summary>
	/// Marks a visual object whose bounds are those of what it draws rather than its location and size.
	/// </summary>
	public interface IVisualObjectSize {
	}

	/// <summary>
	/// A visual object that paints over a snapshot of what lay under it.
	/// </summary>
	public interface IBackgroundRenderedObject {
		double ClientWidth { get; }
		double ClientHeight { get; }
		object Graphics { get; }
		Image GetImageFromRect(Rect rect);
	}

	public interface ILocationProvider {
		Point GetLocation();
	}

	public class DefaultLocationProvider : ILocationProvider {
		Point _Location;
		public DefaultLocationProvider(Point location) {
			_Location = location;
		}
		public Point GetLocation() {
			return _Location;
		}
	}

	public interface IInvalidationListener {
		void Invalidate();
		void Invalidate(Rect bounds);
	}

	public interface IVisualObjectHost {
		void Add(Point point, IVisualObject obj);
		void Add(ILocationProvider location, IVisualObject obj);
		void Remove(IVisualObject obj);
		bool Contains(IVisualObject obj);
		void Clear();
		IEnumerable<IVisualObject> GetVisualObjects();
		void Render(IDrawingSurface surface);
		void Render(IDrawingSurface surface, Rect bounds);
		void SetClipRegions(IClipRegionValidator validator);
		int Count { get; }
	}

	public interface IVisualObjectHostProvider {
		IVisualObjectHost CreateVisualObjectHost<T>(T context);
	}

	/// <summary>
	/// Convert takes a toolkit value to the platform value; ConvertBack takes it back.
	/// </summary>
	public interface IPropertyConverter {
		object Convert(object src);
		object ConvertBack(object dst);
	}
}
