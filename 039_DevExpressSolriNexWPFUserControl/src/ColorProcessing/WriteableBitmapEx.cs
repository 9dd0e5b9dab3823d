using System.Windows.Media;

namespace DevExpress.SolriNex.WPFUserControls.ColorProcessing {
	/// <summary>
	/// Colours packed as 32-bit ARGB integers, the form in which gradient stops are stored.
	/// </summary>
	public static class WriteableBitmapEx {
		public static int ColorToInt32(Color color) {
			return (color.A << 24) | (color.R << 16) | (color.G << 8) | color.B;
		}
		public static Color ColorFromInt32(int color) {
			return Color.FromArgb((byte)(color >> 24), (byte)(color >> 16), (byte)(color >> 8), (byte)color);
		}
	}
}
