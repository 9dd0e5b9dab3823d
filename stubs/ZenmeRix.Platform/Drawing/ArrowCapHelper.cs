// Stand-in of the platform's arrow cap: the triangle that ends a line at its last point.
using System;
using System.Collections.Generic;

namespace DevExpress.ZenmeRix.Platform.Drawing {
	public static class ArrowCapHelper {
		const double CapLength = 8;
		const double CapHalfWidth = 4;
		/// <summary>
		/// Tip at end, base CapLength back along the line from start to end; a line of no length
		/// points along +X.
		/// </summary>
		public static List<Point> CalculateArrowCap(Point start, Point end) {
			double dx = end.X - start.X, dy = end.Y - start.Y;
			double length = Math.Sqrt(dx * dx + dy * dy);
			if(length == 0) {
				dx = 1;
				dy = 0;
			} else {
				dx /= length;
				dy /= length;
			}
			double baseX = end.X - dx * CapLength, baseY = end.Y - dy * CapLength;
			return new List<Point> {
				end,
				new Point(baseX - dy * CapHalfWidth, baseY + dx * CapHalfWidth),
				new Point(baseX + dy * CapHalfWidth, baseY - dx * CapHalfWidth)
			};
		}
	}
}
