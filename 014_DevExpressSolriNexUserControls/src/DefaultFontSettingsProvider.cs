/*
 * Supplies font and colour settings taken directly from the System.Drawing system defaults. The
 * static getters can be called without an instance, and the IFontSettingsProvider properties
 * forward to them.
 */
using System.Drawing;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.UserControls
{
    /// <summary>
    /// Simple IFontSettingsProvider implementation based on static default values
    /// </summary>
    public class DefaultFontSettingsProvider : IFontSettingsProvider
    {
        public static System.Drawing.Color GetDefaultForegroundColor()
        {
            return System.Drawing.SystemColors.WindowText;
        }
        public static System.Drawing.Color GetDefaultBackgroundColor()
        {
            return System.Drawing.SystemColors.Window;
        }
        public static string GetDefaultFontName()
        {
            return System.Drawing.SystemFonts.DefaultFont.Name;
        }
        public static float GetDefaultFontSize()
        {
            return System.Drawing.SystemFonts.DefaultFont.Size;
        }
        public static Font GetDefaultFont()
        {
            return System.Drawing.SystemFonts.DefaultFont;
        }

        /// <summary>
        /// No values are stored: every property read calls the matching static getter, so it
        /// reflects the system settings at that moment.
        /// </summary>
        public Color ForegroundColor
        {
            get { return GetDefaultForegroundColor(); }
        }
        public Color BackgroundColor
        {
            get { return GetDefaultBackgroundColor(); }
        }
        public string FontName
        {
            get { return GetDefaultFontName(); }
        }
        public float FontSize
        {
            get { return GetDefaultFontSize(); }
        }
        public Font Font
        {
            get { return GetDefaultFont(); }
        }
    }
}
