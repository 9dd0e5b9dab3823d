// Stand-in of the platform's arrow geometry: the corner points of an arrow's parts, each laid out along +X from its start point.
using DevExpress.ZenmeRix.Platform.Drawing;

namespace DevExpress.ZenmeRix.Platform.Helpers {
	public static class ShapeHelper {
		/// <summary>
		/// The head: a triangle with its tip at the start point and a base sideLength behind it.
		/// </summary>
		public static Point[] GetSpikeShapeCoordinates(Point startCoordinate, float sideLength) {
			double x = startCoordinate.X, y = startCoordinate.Y, half = sideLength / 2d;
			return new Point[] { new Point(x, y), new Point(x + sideLength, y - half), new Point(x + sideLength, y + half) };
		}
		/// <summary>
		/// A chevron pointing the way of the head, height high, with its tip at the start point.
		/// </summary>
		public static Point[] GetPointerShapeCoordinates(Point startCoordinate, float height) {
			double x = startCoordinate.X, y = startCoordinate.Y, half = height / 2d;
			return new Point[] {
				new Point(x, y), new Point(x + half, y - half), new Point(x + height, y - half),
				new Point(x + half, y), new Point(x + height, y + half), new Point(x + half, y + half)
			};
		}
		/// <summary>
		/// The tail: a triangle height long and high, its tip at the start point.
		/// </summary>
		public static Point[] GetArrowTriangleCoordinates(Point startCoordinate, float height) {
			double x = startCoordinate.X, y = startCoordinate.Y, half = height / 2d;
			return new Point[] { new Point(x, y), new Point(x + height, y - half), new Point(x + height, y + half) };
		}
	}
}
