/*
 * Builds copies of a color with a changed alpha channel and keeps the red, green and blue values
 * unchanged.
 */
using System.Drawing;

namespace DevExpress.ZenmeRix.Platform.Gdi.Drawing.Shapes {
    public static class ColorHelper {
        /// <summary>
        /// Divides the alpha by divisor, so a zero divisor throws DivideByZeroException.
        /// </summary>
        public static Color ReduceOpacity(Color color, byte divisor) {
            byte opacity = (byte)(color.A / divisor);
            return Color.FromArgb(opacity, color);
        }

        public static Color ReduceOpacity(Color color) {
            byte opacity = (byte)(color.A / 2);
            return Color.FromArgb(opacity, color);
        }

        /// <summary>
        /// Opacity is a fraction from 0 to 1; for example 0.5 gives alpha 127, and values outside
        /// that range give an alpha that FromArgb rejects.
        /// </summary>
        public static Color SetOpacity(double opacity, Color baseColor) {
            return Color.FromArgb((int)(255 * opacity), baseColor);
        }
    }
}
