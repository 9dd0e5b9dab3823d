/*
 * Supplies the colors for message hints: each color property gives SelectColor a per-instance
 * override plus the matching entry of a light and a dark palette, both built lazily and shared
 * statically. UpdateColors fills the overrides through SetColor with one fixed key per color, but
 * only while painting options are on. HintingColors, UsePaintingOptions and dark-theme detection
 * are all forwarded to the owning appearance, with fixed fallbacks when there is none.
 */
namespace DevExpress.SolriNex.Core {
    using System.Drawing;

    public class MessagesAppearance : HintAppearanceBase {
        /// <summary>
        /// Keys passed to SetColor in UpdateColors, one for each color property.
        /// </summary>
        public const string STR_Background = "Messages.Background";
        public const string STR_Foreground = "Messages.Foreground";
        public const string STR_Border = "Messages.Border";
        public const string STR_TitleText = "Messages.Title";
        public const string STR_Link = "Messages.Link";
        public const string STR_Description = "Messages.Description";

        /// <summary>
        /// Appearance that theme, painting-option and color-group queries are forwarded to; may be
        /// null.
        /// </summary>
        private HintAppearanceBase _Owner;

        private static ColorSet _LightColorSet;
        private static ColorSet _DarkColorSet;

        /// <summary>
        /// Overrides that stay null until UpdateColors assigns them through SetColor.
        /// </summary>
        private Color? _Background;
        private Color? _Foreground;
        private Color? _Border;
        private Color? _TitleText;
        private Color? _Link;
        private Color? _Description;

        public static ColorSet LightColorSet {
            get {
                // Built on first access and reused afterwards, so changing a field of the returned
                // object affects every instance.
                if (_LightColorSet == null) {
                    _LightColorSet = new ColorSet {
                        Background = SystemColors.Info,
                        Foreground = Color.Black,
                        Border = SystemColors.ButtonShadow,
                        TitleText = Color.FromArgb(204, 153, 51),
                        Link = Color.FromArgb(128, 128, 255),
                        Description = Color.FromArgb(64, 64, 64),
                    };
                }
                return _LightColorSet;
            }
        }

        public static ColorSet DarkColorSet {
            get {
                if (_DarkColorSet == null) {
                    _DarkColorSet = new ColorSet {
                        Background = Color.FromArgb(16, 16, 0),
                        Foreground = Color.White,
                        Border = Color.FromArgb(51, 51, 51),
                        TitleText = Color.FromArgb(204, 153, 51),
                        Link = Color.FromArgb(153, 153, 255),
                        Description = Color.DarkGray,
                    };
                }
                return _DarkColorSet;
            }
        }

        /// <summary>
        /// Mutable holder for the six colors of one palette.
        /// </summary>
        public class ColorSet {
            public Color Background;
            public Color Foreground;
            public Color Border;
            public Color TitleText;
            public Color Link;
            public Color Description;
        }

        public MessagesAppearance(HintAppearanceBase owner) {
            _Owner = owner;
        }
        /// <summary>
        /// The override and both palette defaults go to SelectColor, which chooses the result.
        /// </summary>
        public Color Background { get { return SelectColor(_Background, LightColorSet.Background, DarkColorSet.Background); } }
        public Color Foreground { get { return SelectColor(_Foreground, LightColorSet.Foreground, DarkColorSet.Foreground); } }
        public Color Border { get { return SelectColor(_Border, LightColorSet.Border, DarkColorSet.Border); } }
        public Color TitleText { get { return SelectColor(_TitleText, LightColorSet.TitleText, DarkColorSet.TitleText); } }
        public Color Link { get { return SelectColor(_Link, LightColorSet.Link, DarkColorSet.Link); } }
        public Color Description { get { return SelectColor(_Description, LightColorSet.Description, DarkColorSet.Description); } }
        public override void UpdateColors() {
            // When painting options are off, the overrides keep their previous values, or null if
            // they were never set.
            if(!UsePaintingOptions)
                return;
            SetColor(STR_Background, ref _Background);
            SetColor(STR_Foreground, ref _Foreground);
            SetColor(STR_Border, ref _Border);
            SetColor(STR_TitleText, ref _TitleText);
            SetColor(STR_Link, ref _Link);
            SetColor(STR_Description, ref _Description);
        }
        public override ColorSettingGroup HintingColors {
            get {
                // Without an owner there is no color group to expose.
                if (_Owner == null)
                    return null;
                return _Owner.HintingColors;
            }
        }
        public override bool UsePaintingOptions {
            get {
                if(_Owner == null)
                    return false;
                return _Owner.UsePaintingOptions;
            }
            // Without an owner the value is discarded, and the getter keeps returning false.
            set {
                if(_Owner != null)
                    _Owner.UsePaintingOptions = value;
            }
        }
        public override bool IsDarkThemeEnabled() {
            // Without an owner this reports false.
            if(_Owner == null)
                return false;
            return _Owner.IsDarkThemeEnabled();
        }
    }
}
