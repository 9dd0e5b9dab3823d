/*
 * Holds the text and background brushes and the bold flag derived from one font-and-colour
 * setting. A background equal to the default is not given its own brush: BackBrush falls back to a
 * lazily created static DefaultBackBrush. InvalidateSharedBrushes disposes that shared brush so
 * the next access rebuilds it from the current default colour.
 */
using System.Drawing;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.UserControls
{
    public struct TextPalette
    {
        private Color _ForegroundColor;
        private Color _BackgroundColor;
        private bool _UsesBackgroundColor;
        private bool _IsBold;
        private CodeBrush _TextBrush;
        private CodeBrush _BackBrush;
        /// <summary>
        /// Shared by every palette whose background matches the default; created on first
        /// DefaultBackBrush access.
        /// </summary>
        private static CodeBrush _DefaultBackBrush;

        public TextPalette(IFontAndColorSetting fontAndColorSetting)
            : this(fontAndColorSetting, false)
        {
        }
        public TextPalette(IFontAndColorSetting fontAndColorSetting, bool useDefaultBackground)
        {
            // With no setting the palette uses system window text on window background, not bold.
            if (fontAndColorSetting == null)
            {
                _ForegroundColor = SystemColors.WindowText;
                _BackgroundColor = SystemColors.Window;
                _IsBold = false;
            }
            else
            {
                _ForegroundColor = fontAndColorSetting.ForegroundColor;
                _BackgroundColor = fontAndColorSetting.BackgroundColor;
                _IsBold = fontAndColorSetting.IsBold;
            }
            _TextBrush = new CodeBrush(_ForegroundColor);
            // useDefaultBackground forces the shared brush. Otherwise the background counts as
            // default if it equals the Visual Studio background (only consulted once SolriNex is
            // initialized) or the system window colour.
            if (useDefaultBackground)
                _UsesBackgroundColor = true;
            else if (DevExpress.SolriNex.Core.SolriNex.Initialized)
                _UsesBackgroundColor = (_BackgroundColor == DevExpress.SolriNex.Core.SolriNex.VSSettings.BackgroundColor|| _BackgroundColor == SystemColors.Window);
            else
                _UsesBackgroundColor = (_BackgroundColor == SystemColors.Window);

            // Default backgrounds get no brush of their own; BackBrush then returns
            // DefaultBackBrush.
            if (_UsesBackgroundColor)
                _BackBrush = null;
            else
                _BackBrush = new CodeBrush(_BackgroundColor);
        }
        static void DisposeBrush(ref Brush brush)
        {
            if (brush == null)
                return;
            brush.Dispose();
            brush = null;
        }
        /// <summary>
        /// Takes the field by ref so it is nulled after disposal, letting DefaultBackBrush recreate
        /// it instead of returning a disposed brush.
        /// </summary>
        static void DisposeBrush(ref CodeBrush codeBrush)
        {
            if (codeBrush == null)
                return;
            codeBrush.Dispose();
            codeBrush = null;
        }
        static public void InvalidateSharedBrushes()
        {
            DisposeBrush(ref _DefaultBackBrush);
        }
        public CodeBrush BackBrush { get { if (_BackBrush == null) return DefaultBackBrush; return _BackBrush; } }
        public bool IsBold { get { return _IsBold; } }
        public CodeBrush TextBrush { get { return _TextBrush; } }
        public bool UsesBackgroundColor { get { return _UsesBackgroundColor;  } }
        static public CodeBrush DefaultBackBrush
        {
            get
            {
                // Colour is fixed when the brush is first built; a later change of default
                // background needs InvalidateSharedBrushes to take effect.
                if (_DefaultBackBrush == null)
                {
                    if (DevExpress.SolriNex.Core.SolriNex.Initialized)
                        _DefaultBackBrush = new CodeBrush(DevExpress.SolriNex.Core.SolriNex.VSSettings.BackgroundColor);
                    else
                        _DefaultBackBrush = new CodeBrush(SystemColors.Window);
                }
                return _DefaultBackBrush;
            }
        }
    }

}
