/*
 * Holds the 21 colors of the shortcut hint. Each color has a name constant, a nullable override
 * field, an entry in the static light and dark ColorSet defaults, and a property that passes
 * override, light default and dark default to SelectColor. UpdateColors refreshes every override
 * through SetColor by name, then copies all resolved colors into SolriNex.Hints.Settings. Painting
 * options, the color group and the theme flag all come from the owner. Adding a color means adding
 * a constant, a ColorSet field, values in both default sets, an override field, a property, a
 * SetColor call and an UpdateHintSettings line.
 */
using System.Drawing;
using System.Security.Permissions;

namespace DevExpress.SolriNex.Core
{
    public class ShortcutHintAppearance : HintAppearanceBase
    {
		/// <summary>
		/// Names passed to SetColor, one per override field below, all sharing the same prefix.
		/// Renaming one changes what SetColor receives, so each constant must stay paired with its
		/// field.
		/// </summary>
		public const string STR_TitleBackgroundColor = "Shortcut hint.Title Background";
		public const string STR_LegendBackgroundColor = "Shortcut hint.Legend Background";
		public const string STR_DataBackgroundColor = "Shortcut hint.Data Background";

		public const string STR_TitleColor = "Shortcut hint.Title";

		public const string STR_KeyTextColor = "Shortcut hint.Key Text";
		public const string STR_LegendTextColor = "Shortcut hint.Legend Text";
		public const string STR_BehaviorTextColor = "Shortcut hint.Behavior Text";

		public const string STR_HorizontalLineColor = "Shortcut hint.Horizontal Line";

		public const string STR_VerticalLineColor = "Shortcut hint.Vertical Line";
		public const string STR_KeyVerticalHighlightColor = "Shortcut hint.Key Vertical Highlight";
		public const string STR_KeyVerticalShadowColor = "Shortcut hint.Key Vertical Shadow";
		public const string STR_BehaviorVerticalHighlightColor = "Shortcut hint.Behavior Vertical Highlight";

		public const string STR_LegendHorizontalHighlightColor = "Shortcut hint.Legend Horizontal Highlight";
		public const string STR_LegendHorizontalShadowColor = "Shortcut hint.Legend Horizontal Shadow";

		public const string STR_TitleOutlineColor = "Shortcut hint.Title Outline";
		public const string STR_TitleHighlightColor = "Shortcut hint.Title Highlight";
		public const string STR_TitleDiagonalHighlightColor = "Shortcut hint.Title Diagonal Highlight";

		public const string STR_FormOutlineColor = "Shortcut hint.Form Outline";
		public const string STR_FormTopLineColor = "Shortcut hint.Form Top Line";
		public const string STR_FormInsideLowerRightShadowColor = "Shortcut hint.Form Inside Lower Right Shadow";

		public const string STR_GroupSeparatorColor = "Shortcut hint.Group Separator";

        /// <summary>
        /// Holds one default per shortcut-hint color, with public mutable fields and no behavior.
        /// </summary>
        public class ColorSet
        {
            public ColorSet() { }

			public Color TitleBackgroundColor;
			public Color LegendBackgroundColor;
			public Color DataBackgroundColor;

			public Color TitleColor;

			public Color KeyTextColor;
			public Color LegendTextColor;
			public Color BehaviorTextColor;

			public Color HorizontalLineColor;

			public Color VerticalLineColor;
			public Color KeyVerticalHighlightColor;
			public Color KeyVerticalShadowColor;
			public Color BehaviorVerticalHighlightColor;

			public Color LegendHorizontalHighlightColor;
			public Color LegendHorizontalShadowColor;

			public Color TitleOutlineColor;
			public Color TitleHighlightColor;
			public Color TitleDiagonalHighlightColor;

			public Color FormOutlineColor;
			public Color FormTopLineColor;
			public Color FormInsideLowerRightShadowColor;

			public Color GroupSeparatorColor;
        }

		/// <summary>
		/// Built on first access, then shared by every ShortcutHintAppearance. Because ColorSet
		/// fields are mutable, editing this instance changes the light default for all of them.
		/// </summary>
		static ColorSet _LightColorSet;
		public static ColorSet LightColorSet
		{
			get
			{
				if (_LightColorSet == null)
				{
					// The initializer sets every ColorSet field; a field left out would stay
					// Color.Empty, the default value of the Color struct.
					_LightColorSet = new ColorSet()
					{
						TitleBackgroundColor = Color.FromArgb(233, 235, 243),
						LegendBackgroundColor = Color.FromArgb(172, 181, 212),//#ACB5D4
						DataBackgroundColor = Color.FromArgb(251, 252, 255),//#FBFCFF

						TitleColor = Color.FromArgb(50, 67, 132),//#324384;

						KeyTextColor = Color.FromArgb(63, 82, 143),//#3F528F;
						LegendTextColor = Color.White,//FFFFFF
						BehaviorTextColor = Color.FromArgb(42, 66, 146),//#2a4292;

						HorizontalLineColor = Color.FromArgb(213, 219, 229), //#D5DBE5;

						VerticalLineColor = Color.FromArgb(187, 194, 221),
						KeyVerticalHighlightColor = Color.FromArgb(194, 201, 224), //#C2C9E0;
						KeyVerticalShadowColor = Color.FromArgb(169, 176, 203), //#A9B0CB;
						BehaviorVerticalHighlightColor = Color.FromArgb(208, 214, 234), //#D0D6EA;

						LegendHorizontalHighlightColor = Color.FromArgb(179, 188, 217), //#B3BCD9
						LegendHorizontalShadowColor = Color.FromArgb(162, 170, 198), //#A2AAC6

						TitleOutlineColor = Color.FromArgb(177, 190, 209), //#B1BED1;
						TitleHighlightColor = Color.FromArgb(241, 241, 242), //#F1F1F2;
						TitleDiagonalHighlightColor = Color.FromArgb(214, 220, 226), //#D6DCE2;

						FormOutlineColor = Color.FromArgb(131, 155, 191), //#839BBF;
						FormTopLineColor = Color.FromArgb(157, 168, 205), //#9DA8CD
						FormInsideLowerRightShadowColor = Color.FromArgb(225, 231, 247), //#E1E7F7

						GroupSeparatorColor = Color.FromArgb(181, 189, 217), //#B5BDD9

					};
				}
				return _LightColorSet;
			}
		}

		/// <summary>
		/// Built lazily and shared like the light set; its values feed the third argument of every
		/// SelectColor call.
		/// </summary>
		static ColorSet _DarkColorSet;
		public static ColorSet DarkColorSet
		{
			get
			{
				if (_DarkColorSet == null)
				{
					// Filled field by field like the light set; keep both lists in step when a
					// color is added.
					_DarkColorSet = new ColorSet()
					{
						TitleBackgroundColor = Color.FromArgb(233, 235, 243),
						LegendBackgroundColor = Color.FromArgb(172, 181, 212),//#ACB5D4
						DataBackgroundColor = Color.FromArgb(251, 252, 255),//#FBFCFF

						TitleColor = Color.FromArgb(50, 67, 132),//#324384;

						KeyTextColor = Color.FromArgb(63, 82, 143),//#3F528F;
						LegendTextColor = Color.White,//FFFFFF
						BehaviorTextColor = Color.FromArgb(42, 66, 146),//#2a4292;

						HorizontalLineColor = Color.FromArgb(213, 219, 229), //#D5DBE5;

						VerticalLineColor = Color.FromArgb(187, 194, 221),
						KeyVerticalHighlightColor = Color.FromArgb(194, 201, 224), //#C2C9E0;
						KeyVerticalShadowColor = Color.FromArgb(169, 176, 203), //#A9B0CB;
						BehaviorVerticalHighlightColor = Color.FromArgb(208, 214, 234), //#D0D6EA;

						LegendHorizontalHighlightColor = Color.FromArgb(179, 188, 217), //#B3BCD9
						LegendHorizontalShadowColor = Color.FromArgb(162, 170, 198), //#A2AAC6

						TitleOutlineColor = Color.FromArgb(177, 190, 209), //#B1BED1;
						TitleHighlightColor = Color.FromArgb(241, 241, 242), //#F1F1F2;
						TitleDiagonalHighlightColor = Color.FromArgb(214, 220, 226), //#D6DCE2;

						FormOutlineColor = Color.FromArgb(131, 155, 191), //#839BBF;
						FormTopLineColor = Color.FromArgb(157, 168, 205), //#9DA8CD
						FormInsideLowerRightShadowColor = Color.FromArgb(225, 231, 247), //#E1E7F7

						GroupSeparatorColor = Color.FromArgb(181, 189, 217), //#B5BDD9
					};
				}
				return _DarkColorSet;
			}
		}

		/// <summary>
		/// Owner that supplies painting options, the color group and the theme flag; it may be
		/// null, and the delegating members then fall back to false or null.
		/// </summary>
		HintAppearanceBase _Owner;
		public ShortcutHintAppearance(HintAppearanceBase owner)
		{
			// The owner is fixed at construction; no member of this class reassigns it.
			_Owner = owner;
		}

		/// <summary>
		/// Per-color overrides, passed by reference to SetColor in UpdateColors and by value to
		/// SelectColor in the getters; each starts null.
		/// </summary>
		Color? _TitleBackgroundColor;
		Color? _LegendBackgroundColor;
		Color? _DataBackgroundColor;

		Color? _TitleColor;

		Color? _KeyTextColor;
		Color? _LegendTextColor;
		Color? _BehaviorTextColor;

		Color? _HorizontalLineColor;

		Color? _VerticalLineColor;
		Color? _KeyVerticalHighlightColor;
		Color? _KeyVerticalShadowColor;
		Color? _BehaviorVerticalHighlightColor;

		Color? _LegendHorizontalHighlightColor;
		Color? _LegendHorizontalShadowColor;

		Color? _TitleOutlineColor;
		Color? _TitleHighlightColor;
		Color? _TitleDiagonalHighlightColor;

		Color? _FormOutlineColor;
		Color? _FormTopLineColor;
		Color? _FormInsideLowerRightShadowColor;

		Color? _GroupSeparatorColor;

		/// <summary>
		/// Each color property passes its override, light default and dark default to SelectColor
		/// and computes the result on every read without storing it. For example, this one passes
		/// _TitleBackgroundColor, Color.FromArgb(233, 235, 243) from the light set and the dark
		/// set's TitleBackgroundColor.
		/// </summary>
		public Color TitleBackgroundColor
		{
			get { return SelectColor(_TitleBackgroundColor, LightColorSet.TitleBackgroundColor, DarkColorSet.TitleBackgroundColor); }
		}
		public Color LegendBackgroundColor
		{
			get { return SelectColor(_LegendBackgroundColor, LightColorSet.LegendBackgroundColor, DarkColorSet.LegendBackgroundColor); }
		}
		public Color DataBackgroundColor
		{
			get { return SelectColor(_DataBackgroundColor, LightColorSet.DataBackgroundColor, DarkColorSet.DataBackgroundColor); }
		}

		public Color TitleColor
		{
			get { return SelectColor(_TitleColor, LightColorSet.TitleColor, DarkColorSet.TitleColor); }
		}

		public Color KeyTextColor
		{
			get { return SelectColor(_KeyTextColor, LightColorSet.KeyTextColor, DarkColorSet.KeyTextColor); }
		}
		public Color LegendTextColor
		{
			get { return SelectColor(_LegendTextColor, LightColorSet.LegendTextColor, DarkColorSet.LegendTextColor); }
		}
		public Color BehaviorTextColor
		{
			get { return SelectColor(_BehaviorTextColor, LightColorSet.BehaviorTextColor, DarkColorSet.BehaviorTextColor); }
		}

		public Color HorizontalLineColor
		{
			get { return SelectColor(_HorizontalLineColor, LightColorSet.HorizontalLineColor, DarkColorSet.HorizontalLineColor); }
		}

		public Color VerticalLineColor
		{
			get { return SelectColor(_VerticalLineColor, LightColorSet.VerticalLineColor, DarkColorSet.VerticalLineColor); }
		}
		public Color KeyVerticalHighlightColor
		{
			get { return SelectColor(_KeyVerticalHighlightColor, LightColorSet.KeyVerticalHighlightColor, DarkColorSet.KeyVerticalHighlightColor); }
		}
		public Color KeyVerticalShadowColor
		{
			get { return SelectColor(_KeyVerticalShadowColor, LightColorSet.KeyVerticalShadowColor, DarkColorSet.KeyVerticalShadowColor); }
		}
		public Color BehaviorVerticalHighlightColor
		{
			get { return SelectColor(_BehaviorVerticalHighlightColor, LightColorSet.BehaviorVerticalHighlightColor, DarkColorSet.BehaviorVerticalHighlightColor); }
		}

		public Color LegendHorizontalHighlightColor
		{
			get { return SelectColor(_LegendHorizontalHighlightColor, LightColorSet.LegendHorizontalHighlightColor, DarkColorSet.LegendHorizontalHighlightColor); }
		}
		public Color LegendHorizontalShadowColor
		{
			get { return SelectColor(_LegendHorizontalShadowColor, LightColorSet.LegendHorizontalShadowColor, DarkColorSet.LegendHorizontalShadowColor); }
		}

		public Color TitleOutlineColor
		{
			get { return SelectColor(_TitleOutlineColor, LightColorSet.TitleOutlineColor, DarkColorSet.TitleOutlineColor); }
		}
		public Color TitleHighlightColor
		{
			get { return SelectColor(_TitleHighlightColor, LightColorSet.TitleHighlightColor, DarkColorSet.TitleHighlightColor); }
		}
		public Color TitleDiagonalHighlightColor
		{
			get { return SelectColor(_TitleDiagonalHighlightColor, LightColorSet.TitleDiagonalHighlightColor, DarkColorSet.TitleDiagonalHighlightColor); }
		}

		public Color FormOutlineColor
		{
			get { return SelectColor(_FormOutlineColor, LightColorSet.FormOutlineColor, DarkColorSet.FormOutlineColor); }
		}
		public Color FormTopLineColor
		{
			get { return SelectColor(_FormTopLineColor, LightColorSet.FormTopLineColor, DarkColorSet.FormTopLineColor); }
		}
		public Color FormInsideLowerRightShadowColor
		{
			get { return SelectColor(_FormInsideLowerRightShadowColor, LightColorSet.FormInsideLowerRightShadowColor, DarkColorSet.FormInsideLowerRightShadowColor); }
		}

		public Color GroupSeparatorColor
		{
			get { return SelectColor(_GroupSeparatorColor, LightColorSet.GroupSeparatorColor, DarkColorSet.GroupSeparatorColor); }
		}

		/// <summary>
		/// Copies every resolved color into the global hint settings. It returns early when
		/// SolriNex.Hints or its Settings is null, so those settings keep their previous colors. It
		/// raises no change event itself; HintAppearance.UpdateColors fires one after calling this
		/// class's UpdateColors.
		/// </summary>
		void UpdateHintSettings()
		{
			HintSettings hintSettings = (SolriNex.Hints != null) ? SolriNex.Hints.Settings : null;
			if (hintSettings == null)
				return;
			// Each right-hand side is a property read, so SelectColor runs here with the overrides
			// that UpdateColors has just refreshed.
			hintSettings.TitleBackgroundColor = TitleBackgroundColor;
			hintSettings.LegendBackgroundColor = LegendBackgroundColor;
			hintSettings.DataBackgroundColor = DataBackgroundColor;

			hintSettings.TitleColor = TitleColor;

			hintSettings.KeyTextColor = KeyTextColor;
			hintSettings.LegendTextColor = LegendTextColor;
			hintSettings.BehaviorTextColor = BehaviorTextColor;

			hintSettings.HorizontalLineColor = HorizontalLineColor;

			hintSettings.VerticalLineColor = VerticalLineColor;
			hintSettings.KeyVerticalHighlightColor = KeyVerticalHighlightColor;
			hintSettings.KeyVerticalShadowColor = KeyVerticalShadowColor;
			hintSettings.BehaviorVerticalHighlightColor = BehaviorVerticalHighlightColor;

			hintSettings.LegendHorizontalHighlightColor = LegendHorizontalHighlightColor;
			hintSettings.LegendHorizontalShadowColor = LegendHorizontalShadowColor;

			hintSettings.TitleOutlineColor = TitleOutlineColor;
			hintSettings.TitleHighlightColor = TitleHighlightColor;
			hintSettings.TitleDiagonalHighlightColor = TitleDiagonalHighlightColor;

			hintSettings.FormOutlineColor = FormOutlineColor;
			hintSettings.FormTopLineColor = FormTopLineColor;
			hintSettings.FormInsideLowerRightShadowColor = FormInsideLowerRightShadowColor;

			hintSettings.GroupSeparatorColor = GroupSeparatorColor;
		}

        /// <summary>
        /// When painting options are off, overrides and hint settings are left untouched. Otherwise
        /// every override is refreshed first and the resolved colors are pushed out afterward;
        /// pushing them before the SetColor calls would copy stale values.
        /// </summary>
        public override void UpdateColors()
        {
			if (!UsePaintingOptions)
				return;
			// Each call pairs a name constant with its own override field; a mismatched pair would
			// store one color in another color's slot.
			SetColor(STR_TitleBackgroundColor, ref _TitleBackgroundColor);
			SetColor(STR_LegendBackgroundColor, ref _LegendBackgroundColor);
			SetColor(STR_DataBackgroundColor, ref _DataBackgroundColor);
			SetColor(STR_TitleColor, ref _TitleColor);
			SetColor(STR_KeyTextColor, ref _KeyTextColor);
			SetColor(STR_LegendTextColor, ref _LegendTextColor);
			SetColor(STR_BehaviorTextColor, ref _BehaviorTextColor);
			SetColor(STR_HorizontalLineColor, ref _HorizontalLineColor);
			SetColor(STR_VerticalLineColor, ref _VerticalLineColor);
			SetColor(STR_KeyVerticalHighlightColor, ref _KeyVerticalHighlightColor);
			SetColor(STR_KeyVerticalShadowColor, ref _KeyVerticalShadowColor);
			SetColor(STR_BehaviorVerticalHighlightColor, ref _BehaviorVerticalHighlightColor);
			SetColor(STR_LegendHorizontalHighlightColor, ref _LegendHorizontalHighlightColor);
			SetColor(STR_LegendHorizontalShadowColor, ref _LegendHorizontalShadowColor);
			SetColor(STR_TitleOutlineColor, ref _TitleOutlineColor);
			SetColor(STR_TitleHighlightColor, ref _TitleHighlightColor);
			SetColor(STR_TitleDiagonalHighlightColor, ref _TitleDiagonalHighlightColor);
			SetColor(STR_FormOutlineColor, ref _FormOutlineColor);
			SetColor(STR_FormTopLineColor, ref _FormTopLineColor);
			SetColor(STR_FormInsideLowerRightShadowColor, ref _FormInsideLowerRightShadowColor);
			SetColor(STR_GroupSeparatorColor, ref _GroupSeparatorColor);

			UpdateHintSettings();
        }

        /// <summary>
        /// Forwards to the owner; for a HintAppearance owner this is its lazily fetched color
        /// group, and without an owner it is null.
        /// </summary>
        public override ColorSettingGroup HintingColors
        {
            get
            {
                if (_Owner == null)
                    return null;
                return _Owner.HintingColors;
            }
        }

        /// <summary>
        /// Reads and writes go to the owner. Setting it on the instance created by
        /// HintAppearance.Shortcut runs the owner's setter, whose UpdateColors calls back into this
        /// instance's UpdateColors.
        /// </summary>
        public override bool UsePaintingOptions
        {
            get
            {
                // Without an owner, painting counts as disabled, so UpdateColors returns before
                // touching any override.
                if (_Owner == null)
                    return false;
                return _Owner.UsePaintingOptions;
            }
            set
            {
                // Without an owner the assignment is dropped and nothing is recolored.
                if (_Owner != null)
                    _Owner.UsePaintingOptions = value;
            }
        }

		/// <summary>
		/// Returns false without an owner; otherwise forwards to the owner's IsDarkThemeEnabled.
		/// </summary>
		public override bool IsDarkThemeEnabled()
		{
			if (_Owner == null)
				return false;
			return _Owner.IsDarkThemeEnabled();
		}
    }
}
