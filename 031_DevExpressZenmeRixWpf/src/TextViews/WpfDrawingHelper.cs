/*
 * Converts points between integer GDI coordinates and double WPF coordinates: going to WPF adds
 * half a unit to each axis, and going back adds 0.99 away from zero before truncating.
 */
using System.Windows;

namespace DevExpress.ZenmeRix.Wpf.TextViews {
	public static class WpfDrawingHelper {
		public static Point ToWpfPoint(System.Drawing.Point gdiPoint) {
			Point wpfPoint = new Point(gdiPoint.X + 0.5, gdiPoint.Y + 0.5);
			return wpfPoint;
		}
		public static System.Drawing.Point ToGdiPoint(Point wpfPoint) {
			double x = wpfPoint.X;
			double y = wpfPoint.Y;
			double correctionX = 0.99;
			double correctionY = 0.99;
			if (x < 0) {
				correctionX = -0.99;
			}
			if (y < 0) {
				correctionY = -0.99;
			}

			// Example: x = 2.2 becomes 3.19 and truncates to 3, while x = -2.2 becomes -3.19 and
			// truncates to -3.
			int xInteger =  System.Convert.ToInt32(System.Math.Truncate(x + correctionX));
			int yInteger =  System.Convert.ToInt32(System.Math.Truncate(y + correctionY));
			return new System.Drawing.Point(xInteger, yInteger);
		}
	}
}
