/*
 * Builds the tooltip text for an HSB color picker. FormatContentCore reads the control's selected
 * color and its HSB value, then appends one line each for hue, saturation, brightness and opacity.
 * Hue is scaled by 360 and saturation and brightness by 100, each shown with one decimal place;
 * opacity is the color's alpha byte (0–255) as is.
 */
using System.Text;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.Utils;

namespace DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Picker {
	internal class HSBSuperTipManager : SuperToolTipManagerBase {
		public override string FormatContentCore(ToolTipItem contentItem, ColorModelUserControlAbstractBase control) {
			Color color = control.SelectedColor;
			HueSatBright hsb = control.SelectedHsb;
			StringBuilder info = new StringBuilder();
			info.AppendLine(GetHueComponentInfo(hsb));
			info.AppendLine(GetSatComponentInfo(hsb));
			info.AppendLine(GetBrightComponentInfo(hsb));
			info.AppendLine(GetOpacityComponentInfo(color));
			return info.ToString();
		}
		string GetHueComponentInfo(HueSatBright hsb) {
			// Hue is multiplied by 360 to give degrees, so a stored hue of 0.5 prints as "180.0".
			return string.Format("Hue:       {0}", (hsb.Hue * 360).ToString("0.0"));
		}
		string GetSatComponentInfo(HueSatBright hsb) {
			return string.Format("Sat:        {0}", (hsb.Saturation * 100).ToString("0.0"));
		}
		string GetBrightComponentInfo(HueSatBright hsb) {
			return string.Format("Bright:    {0}", (hsb.Brightness * 100).ToString("0.0"));
		}
		string GetOpacityComponentInfo(Color color) {
			// Alpha is printed without scaling, so a fully opaque color shows 255 and not 100.
			return string.Format("Opacity: {0}", color.A.ToString());
		}
	}
}
