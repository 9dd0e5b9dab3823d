/*
 * Gives Shell log entries their own category name and display color by overriding Category and
 * Color from the shared LogBase.
 */
using DevExpress.SolriNex.Diagnostics;
using System.Drawing;

namespace DevExpress.ZenmeRix.Diagnostics.Shell {
    public class ImageType : ImageTypeClass {
        public ImageType() : base() {}
    }
    /// <summary>
    /// Logger class for Shell
    /// </summary>
    public sealed class Log : LogBase<Log> {
        protected override string Category { get { return "Shell"; } }
        /// <summary>
        /// Hex components give red 195, green 107, blue 255.
        /// </summary>
        protected override Color Color { get { return Color.FromArgb(0xC3, 0x6B, 0xFF); } }
    }
}
