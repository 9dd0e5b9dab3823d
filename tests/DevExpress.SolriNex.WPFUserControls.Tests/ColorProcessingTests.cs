using DevExpress.SolriNex.WPFUserControls.ColorProcessing;
using Xunit;

// The picker's colour math: markers and the swatch turn hue and intensity (0..1) into colours and
// back. WPF's Color is not on Mono, so the byte forms that the Color forms go through are run.
public class ColorProcessingTests {
	static byte[] Rgb(HSV hsv) {
		byte r, g, b;
		hsv.ToRgbComponents(out r, out g, out b);
		return new[] { r, g, b };
	}

	[Fact]
	public void HueAndIntensityGiveTheSwatchColour() {
		Assert.Equal(new byte[] { 0, 255, 0 }, Rgb(new HSV(120 / 360d, 1, 255 / 255d)));
		Assert.Equal(new byte[] { 255, 0, 0 }, Rgb(new HSV(1, 1, 1)));
		Assert.Equal(new byte[] { 0, 0, 128 }, Rgb(new HSV(240 / 360d, 1, 128 / 255d)));
		Assert.Equal(new byte[] { 128, 128, 128 }, Rgb(new HSV(0.3, 0, 128 / 255d)));
		Assert.Equal(new byte[] { 0, 0, 0 }, Rgb(new HSV()));
	}

	[Fact]
	public void ColoursGiveHueSaturationAndValueThatComeBackUnchanged() {
		HSV cyan = HSV.FromRgbComponents(0, 255, 255);
		Assert.Equal(0.5, cyan.Hue, 6);
		Assert.Equal(1, cyan.Saturation, 6);
		Assert.Equal(1, cyan.Value, 6);
		HSV magenta = HSV.FromRgbComponents(255, 0, 255);
		Assert.Equal(300 / 360d, magenta.Hue, 6);
		Assert.Equal(0, HSV.FromRgbComponents(90, 90, 90).Saturation, 6);
		Assert.Equal(new byte[] { 200, 100, 50 }, Rgb(HSV.FromRgbComponents(200, 100, 50)));
		Assert.Equal(new byte[] { 12, 250, 97 }, Rgb(HSV.FromRgbComponents(12, 250, 97)));
	}
}
