/*
 * Converts colours between 8-bit RGB and HSV with each component scaled to 0..1. FromRGB and ToRGB
 * are thin wrappers over the component methods. The reverse path wraps the hue, picks one of six
 * hue sectors, then clamps and rounds each channel to a byte.
 */
using System;
using System.Windows.Media;

namespace DevExpress.SolriNex.WPFUserControls.ColorProcessing {
	/// <summary>
	/// A colour as hue, saturation and value, each 0..1 (hue 0.5 is 180 degrees, cyan).
	/// </summary>
	public struct HSV {
		double _Hue;
		double _Saturation;
		double _Value;
		public HSV(double hue, double saturation, double value) {
			_Hue = hue;
			_Saturation = saturation;
			_Value = value;
		}
		public double Hue { get { return _Hue; } set { _Hue = value; } }
		public double Saturation { get { return _Saturation; } set { _Saturation = value; } }
		public double Value { get { return _Value; } set { _Value = value; } }
		public static HSV FromRGB(Color color) {
			return FromRgbComponents(color.R, color.G, color.B);
		}
		public static HSV FromRgbComponents(byte red, byte green, byte blue) {
			double r = red / 255d, g = green / 255d, b = blue / 255d;
			double max = Math.Max(r, Math.Max(g, b));
			double min = Math.Min(r, Math.Min(g, b));
			double delta = max - min;
			double hue = 0;
			// A grey colour (delta 0) keeps hue 0, which also avoids dividing by zero.
			if(delta > 0) {
				if(max == r)
					hue = (g - b) / delta;
				else if(max == g)
					hue = 2 + (b - r) / delta;
				else
					hue = 4 + (r - g) / delta;
				// Sector units become 0..1; for example, r=1, g=0, b=0.5 gives -0.5/6 ≈ -0.083,
				// which wraps to 0.917.
				hue /= 6;
				if(hue < 0)
					hue += 1;
			}
			// Black has max 0, so its saturation is set to 0 rather than divided by zero.
			return new HSV(hue, max == 0 ? 0 : delta / max, max);
		}
		/// <summary>
		/// The alpha is opaque; hue 1 is hue 0 again (red).
		/// </summary>
		public Color ToRGB() {
			byte red, green, blue;
			ToRgbComponents(out red, out green, out blue);
			return Color.FromRgb(red, green, blue);
		}
		public void ToRgbComponents(out byte red, out byte green, out byte blue) {
			// Keeps only the fractional part of hue, so 1.0 maps to 0 and -0.25 to 0.75.
			double h = (_Hue - Math.Floor(_Hue)) * 6, s = _Saturation, v = _Value;
			int sector = (int)Math.Floor(h);
			double fraction = h - sector;
			double p = v * (1 - s), q = v * (1 - s * fraction), t = v * (1 - s * (1 - fraction));
			double r, g, b;
			switch(sector) {
				case 0: r = v; g = t; b = p; break;
				case 1: r = q; g = v; b = p; break;
				case 2: r = p; g = v; b = t; break;
				case 3: r = p; g = q; b = v; break;
				case 4: r = t; g = p; b = v; break;
				default: r = v; g = p; b = q; break;
			}
			red = ToByte(r);
			green = ToByte(g);
			blue = ToByte(b);
		}
		static byte ToByte(double component) {
			// Clamping first keeps out-of-range saturation or value from overflowing the byte
			// cast.
			return (byte)Math.Round(Math.Max(0, Math.Min(1, component)) * 255);
		}
	}
}
