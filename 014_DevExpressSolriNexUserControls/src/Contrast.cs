/*
 * Produces low-contrast variants of a colour by blending it with mid-grey and then setting its
 * alpha. The blend percentages for the two levels come from CodeEmphasisSettings, and overloads
 * without an opacity use 255 (fully opaque).
 */
using System.Drawing;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.UserControls
{
    public class Contrast
    {
        public static Color Lower(Color color)
        {
            int opacity = 255;
            return Lower(color, opacity);
        }

        public static Color Lower(Color color, int opacity)
        {
            return Lower(color, opacity, CodeEmphasisSettings.Instance.LowContrastBlendPercent);
        }

        public static Color Lower(Color color, int opacity, byte percentOfOriginalColor)
        {
            // Blends toward RGB (128,128,128) by the given percentage, then replaces the alpha
            // with opacity.
            Color newColor = DevExpress.SolriNex.Core.SolriNex.Color.Blend(color, Color.FromArgb(128, 128, 128), percentOfOriginalColor);
            return Color.FromArgb(opacity, newColor);
        }

        public static Color EvenLower(Color color)
        {
            int opacity = 255;
            return EvenLower(color, opacity);
        }

        public static Color EvenLower(Color color, int opacity)
        {
            // Same blend as Lower, only with the EvenLower percentage from settings.
            return Lower(color, opacity, CodeEmphasisSettings.Instance.EvenLowerContrastBlendPercent);
        }
    }
}
