using DevExpress.ZenmeRix.Platform.Drawing;
using DevExpress.ZenmeRix.Platform.Wpf.Drawing;
using Xunit;

// WPF does not run under Mono; the geometry values live in WindowsBase, which Mono ships, so the
// converters of points and rectangles run on real values.
public class WpfConversionTests {
	[Fact]
	public void RectanglesAndPointsConvertBetweenWpfAndThePlatform() {
		WpfRectConverter rects = new WpfRectConverter();
		Assert.Equal(new Rect(1.5, 2, 3, 4), rects.Convert(new System.Windows.Rect(1.5, 2, 3, 4)));
		Assert.Equal(new System.Windows.Rect(1.5, 2, 3, 4), rects.ConvertBack(new Rect(1.5, 2, 3, 4)));
		WpfPointConverter points = new WpfPointConverter();
		Assert.Equal(new Point(-1, 7.25), points.Convert(new System.Windows.Point(-1, 7.25)));
		Assert.Equal(new System.Windows.Point(-1, 7.25), points.ConvertBack(new Point(-1, 7.25)));
		WpfInt32RectConverter pixelRects = new WpfInt32RectConverter();
		Assert.Equal(new System.Windows.Int32Rect(2, 1, 3, 0), pixelRects.ConvertBack(new Rect(2.7, 1, 3.9, 0.5)));
		Assert.Equal(new Rect(2, 1, 3, 4), pixelRects.Convert(new System.Windows.Int32Rect(2, 1, 3, 4)));
	}
}
