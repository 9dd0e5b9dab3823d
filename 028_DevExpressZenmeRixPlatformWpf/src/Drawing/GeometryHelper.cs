using System.Windows;
using System.Windows.Media;
namespace DevExpress.ZenmeRix.Platform.Wpf.Drawing {
	/// <summary>
	/// Path geometries through toolkit points: the first point starts the figure. Polygons and
	/// Bezier shapes are closed and filled; polylines and Bezier lines stay open.
	/// </summary>
	class GeometryHelper {
		PathGeometry CreateGeometry(Point[] points, PathSegment segment, bool closed) {
			PathFigure figure = new PathFigure();
			if(points != null && points.Length > 0)
				figure.StartPoint = points[0];
			figure.Segments.Add(segment);
			figure.IsClosed = closed;
			figure.IsFilled = closed;
			PathGeometry geometry = new PathGeometry();
			geometry.Figures.Add(figure);
			return geometry;
		}
		static Point[] Rest(Point[] points) {
			if(points == null || points.Length < 2)
				return new Point[0];
			Point[] rest = new Point[points.Length - 1];
			System.Array.Copy(points, 1, rest, 0, rest.Length);
			return rest;
		}
		/// <summary>
		/// Needs 3n+1 points, as for GDI+: each three after the first make one cubic segment.
		/// </summary>
		public PathGeometry CreateBezierGeometry(Point[] points) {
			return CreateGeometry(points, new PolyBezierSegment(Rest(points), true), true);
		}
		public PathGeometry CreateBezierLineGeometry(Point[] points) {
			return CreateGeometry(points, new PolyBezierSegment(Rest(points), true), false);
		}
		public PathGeometry CreatePolygonGeometry(Point[] points) {
			return CreateGeometry(points, new PolyLineSegment(Rest(points), true), true);
		}
		public PathGeometry CreatePolylineGeometry(Point[] points) {
			return CreateGeometry(points, new PolyLineSegment(Rest(points), true), false);
		}
		public RectangleGeometry CreateRectangleGeometry(double x, double y, double width, double height) {
			return new RectangleGeometry(new Rect(x, y, width, height));
		}
	}
}
