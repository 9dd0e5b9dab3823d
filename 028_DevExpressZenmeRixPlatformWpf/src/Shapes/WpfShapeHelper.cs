/*
 * Builds closed WPF PathFigure objects for arrow, pointer and spike shapes from the platform's own
 * Drawing.Point coordinates, and scales a color's alpha. Each public Create method passes its
 * start point to ShapeHelper for the shape's corner points, then CreateFigure makes the first
 * corner the figure's start and each later corner a straight segment.
 */
namespace DevExpress.ZenmeRix.Platform.Wpf.Shapes {
	using System.Windows;
	using System.Windows.Media;
	using System;
	using System.Collections.Generic;
    using DevExpress.ZenmeRix.Platform.Helpers;
    using Drawing = DevExpress.ZenmeRix.Platform.Drawing;
    public static class WpfShapeHelper {
        static List<LineSegment> Convert(Drawing.Point[] points, out Point startPoint) {
            startPoint = new Point();
            List<LineSegment> segments = new List<LineSegment>();
            // On null or empty input the start stays at (0,0) and no segments are returned, so the
            // caller gets an empty figure.
            if (points == null || points.Length == 0)
                return segments;
            startPoint = Drawing.Point.ConvertTo<Point>(points[0]);
            for (int i = 1; i < points.Length; i++) {
                // The true argument makes each segment stroked, so the outline is drawn.
                segments.Add(new LineSegment(Drawing.Point.ConvertTo<Point>(points[i]), true));
            }
            return segments;
        }
        static PathFigure CreateFigure(Drawing.Point[] points) {
            Point startPoint;
            List<LineSegment> segments = Convert(points, out startPoint);
            return CreateFigure(startPoint, segments);
        }
        static PathFigure CreateFigure(Point startPoint, List<LineSegment> segments) {
            PathFigure figureResult = new PathFigure();
            figureResult.StartPoint = startPoint;
            foreach (LineSegment currentSegment in segments) {
                figureResult.Segments.Add(currentSegment);
            }
            // Closing joins the last point back to the start, so the point list need not repeat
            // its first point.
            figureResult.IsClosed = true;
            return figureResult;
        }
        public static PathFigure CreateArrowTriangleFigure(Point startCoordinate, float height) {
            return CreateFigure(ShapeHelper.GetArrowTriangleCoordinates(Drawing.Point.ConvertFrom(startCoordinate), height));
        }
        public static PathFigure CreatePointerFigure(Point startCoordinate, float height) {
            return CreateFigure(ShapeHelper.GetPointerShapeCoordinates(Drawing.Point.ConvertFrom(startCoordinate), height));
        }
        public static PathFigure CreateSpikeFigure(Point startCoordinate, float sideLength) {
            return CreateFigure(ShapeHelper.GetSpikeShapeCoordinates(Drawing.Point.ConvertFrom(startCoordinate), sideLength));
        }
        public static Color SetOpacity(double opacity, Color baseColor) {
            // Color is a struct, so this changes only the local copy that is returned; for example
            // alpha 200 with opacity 0.5 becomes 100.
            baseColor.A = (byte)(baseColor.A * opacity);
            return baseColor;
        }
    }
}
