/*
 * Base for popup menu color schemes: each public color is the user's setting from the group
 * "ZenmeRix Smart Tag Menu.<subgroup>" while painting options are on, otherwise the Light or Dark
 * default picked by the IDE theme. The constructor subscribes to the group's Changed event and
 * copies the current settings into the nullable fields through UpdateColors, and each change event
 * repeats that copy. Subclasses supply the subgroup name and both default sets. Because the
 * constructor reaches the abstract GetSubGroupName through ColorGroup, that override runs before
 * the subclass constructor body and must not depend on its instance state.
 */
using System;
using System.Drawing;

namespace DevExpress.SolriNex.Core {
	public abstract class SmartTagPopupMenuColors {
		#region Static
		public const string STR_SmartTag = "ZenmeRix Smart Tag Menu";
		/// <summary>
		/// For example, subgroup "Code" gives the group name "ZenmeRix Smart Tag Menu.Code".
		/// </summary>
		public const string STR_ColorGroupNameFormat = "{0}.{1}";

		/// <summary>
		/// These strings are the setting names looked up in the color group by UpdateColors;
		/// renaming one changes which stored setting is read.
		/// </summary>
		public const string STR_BackgroundColor = "Background";
		public const string STR_TextColor = "Text";
		public const string STR_SelectedTextColor = "Selected Text";
		public const string STR_SelectedBorderColor = "Selected Border";
		public const string STR_SelectedBackgroundColor = "Selected Background";
		
		public const string STR_BorderLeftOuterColor = "Border Left Outer";
		public const string STR_BorderLeftInnerColor = "Border Left Inner";
		public const string STR_BorderRightOuterColor = "Border Right Outer";
		public const string STR_BorderRightInnerColor = "Border Right Inner";
		public const string STR_BorderTopColor = "Border Top";
		public const string STR_BorderBottomColor = "Border Bottom";
		public const string STR_TitleTextColor = "Title Text";
		public const string STR_TitleActiveTextColor = "Title Active Text";
		public const string STR_TitleBackgroundColor = "Title Background";
		public const string STR_TitleActiveBackgroundColor = "Title Active Background";

		/// <summary>
		/// One complete default palette; the subclass gives one for the light theme and one for the
		/// dark theme.
		/// </summary>
		public class ColorSet {
			public Color _MenuTextColor;
			public Color _MenuBackgroundColor;
			public Color _MenuSelectedTextColor;
			public Color _MenuSelectedBackgroundColor;
			public Color _MenuSelectedBorderColor;

			public Color _MenuBorderRightOuterColor;
			public Color _MenuBorderRightInnerColor;
			public Color _MenuBorderLeftOuterColor;
			public Color _MenuBorderLeftInnerColor;
			public Color _MenuBorderTopColor;
			public Color _MenuBorderBottomColor;

			public Color _TitleTextColor;
			public Color _TitleActiveTextColor;
			public Color _TitleBackgroundColor;
			public Color _TitleActiveBackgroundColor;
		}

		/// <summary>
		/// Stays null while the lookup fails, and ColorGroup then tries the lookup again on its
		/// next read.
		/// </summary>
		private ColorSettingGroup _ColorGroup;
		#endregion
		#region Dynamic
		/// <summary>
		/// A null field means no user setting is in use, and SelectColor then falls back to the
		/// theme default.
		/// </summary>
		protected Color? _BackgroundColor = null;
		protected Color? _TextColor = null;
		protected Color? _SelectedTextColor = null;
		protected Color? _SelectedBorderColor = null;
		protected Color? _SelectedBackgroundColor = null;
		protected Color? _BorderLeftOuterColor = null;
		protected Color? _BorderLeftInnerColor = null;
		protected Color? _BorderRightOuterColor = null;
		protected Color? _BorderRightInnerColor = null;
		protected Color? _BorderTopColor = null;
		protected Color? _BorderBottomColor = null;
		protected Color? _TitleTextColor = null;
		protected Color? _TitleActiveTextColor = null;
		protected Color? _TitleBackgroundColor = null;
		protected Color? _TitleActiveBackgroundColor = null;
		
		private bool _UsePaintingOptions = true;
		#endregion
		/// <summary>
		/// Subscribing comes first, and both calls read ColorGroup, so the first of them triggers
		/// the group lookup.
		/// </summary>
		public SmartTagPopupMenuColors() {
			SubscribeEvents();
			UpdateColors();
		}
		#region Destructor
		/// <summary>
		/// Reading ColorGroup here can repeat a lookup that failed earlier.
		/// </summary>
		~SmartTagPopupMenuColors() {
			UnsubscribeEvents();
		}
		#endregion
		#region Virtual methods
		protected abstract string GetSubGroupName();
		protected abstract ColorSet Light { get; }
		protected abstract ColorSet Dark { get; }
		#endregion
		private void SubscribeEvents() {
			if(ColorGroup != null)
				ColorGroup.Changed += new EventHandler<ColorSettingsChangedEventArgs>(ColorGroup_Changed);
		}
		private void UnsubscribeEvents() {
			if(ColorGroup != null)
				ColorGroup.Changed -= new EventHandler<ColorSettingsChangedEventArgs>(ColorGroup_Changed);
		}
		private void ColorGroup_Changed(object sender, ColorSettingsChangedEventArgs e) {
			UpdateColors();
		}
		#region Protected 
		/// <summary>
		/// Queried on each color read, so a theme switch changes the fallback colors without
		/// calling UpdateColors.
		/// </summary>
		protected bool IsDarkThemeEnabled() {
			return SolriNex.VSSettings.IsDarkThemeEnabled();
		}
		#endregion
		/// <summary>
		/// Turning it off leaves the stored values untouched but SelectColor ignores them; turning
		/// it on reloads them from the group.
		/// </summary>
		public bool UsePaintingOptions {
			get { return _UsePaintingOptions; }
			set {
				_UsePaintingOptions = value;
				UpdateColors();
			}
		}
		/// <summary>
		/// For example, subGroup "Code" gives "ZenmeRix Smart Tag Menu.Code".
		/// </summary>
		protected string GetColorGroupName(string subGroup) {
			return string.Format(STR_ColorGroupNameFormat, STR_SmartTag, subGroup);
		}
		/// <summary>
		/// Any exception from the demand or the lookup is swallowed and null is returned, so every
		/// color then falls back to the theme defaults.
		/// </summary>
		protected ColorSettingGroup GetSmartTagColorGroup(string subGroup) {
			try {
				SolriNex.LoaderEngine.Demand(DevExpress.SolriNex.Common.DemandType.Color, System.IO.Path.Combine("Color", STR_SmartTag));
				string colorGroupName = GetColorGroupName(subGroup);
				ColorSettingGroup result = SolriNex.Color.GetColorSettingGroup(colorGroupName);
				return result;
			} catch { }
			return null;
		}
		protected ColorSettingGroup ColorGroup {
			get {
				if(_ColorGroup == null)
					_ColorGroup = GetSmartTagColorGroup(GetSubGroupName());
				return _ColorGroup;
			}
		}
		#region Protected
		/// <summary>
		/// For example, with painting options on and a stored color, that color is returned; with
		/// no stored color and a dark theme, defaultColorDark is returned.
		/// </summary>
		protected Color SelectColor(Color? color, Color defaultColorLite, Color defaultColorDark) {
			if (!_UsePaintingOptions || !color.HasValue) {
				if (!IsDarkThemeEnabled())
					return defaultColorLite;
				return defaultColorDark;
			}
			return color.Value;
		}
		
		/// <summary>
		/// Writes through ref into the caller's field; null when painting options are off, the
		/// group is missing, or the indexer gives no setting for the name.
		/// </summary>
		protected  void SetColor(string name, ref Color? color) {
			ColorSetting colorSetting = UsePaintingOptions && ColorGroup != null ? ColorGroup[name] : null;
			if(colorSetting != null)
				color = colorSetting.Color;
			else
				color = null;
		}
		/// <summary>
		/// Uses the setting name as its display name too.
		/// </summary>
		public static void AddSetting(ColorSettingGroup group, string name, Color defaultColorLite) {
			AddSetting(group, name, name, defaultColorLite);
		}
		/// <summary>
		/// A null group or an empty name is ignored, and nothing here checks whether an item of the
		/// same name already exists. DefaultColor gets the light color passed in.
		/// </summary>
		public static void AddSetting(ColorSettingGroup group, string name, string displayName, Color defaultColorLite) {
			if (group == null || string.IsNullOrEmpty(name))
				return;
			ColorSetting setting = new ColorSetting();
			setting.Name = name;
			setting.DisplayName = displayName;
			setting.DefaultColor = defaultColorLite;
			group.Items.Add(setting);
		}
		#endregion
		/// <summary>
		/// Returns early when painting options are off, leaving the earlier values in place;
		/// SelectColor ignores them in that state.
		/// </summary>
		protected void UpdateColors() {
			if (!UsePaintingOptions)
				return;
			SetColor(STR_BackgroundColor, ref _BackgroundColor);
			SetColor(STR_TextColor, ref _TextColor);
			SetColor(STR_SelectedTextColor, ref _SelectedTextColor);
			SetColor(STR_SelectedBorderColor, ref _SelectedBorderColor);
			SetColor(STR_SelectedBackgroundColor, ref _SelectedBackgroundColor);

			SetColor(STR_BorderLeftOuterColor, ref _BorderLeftOuterColor);
			SetColor(STR_BorderLeftInnerColor, ref _BorderLeftInnerColor);
			SetColor(STR_BorderRightOuterColor, ref _BorderRightOuterColor);
			SetColor(STR_BorderRightInnerColor, ref _BorderRightInnerColor);
			SetColor(STR_BorderTopColor, ref _BorderTopColor);
			SetColor(STR_BorderBottomColor, ref _BorderBottomColor);
			SetColor(STR_TitleTextColor, ref _TitleTextColor);
			SetColor(STR_TitleActiveTextColor, ref _TitleActiveTextColor);
			SetColor(STR_TitleBackgroundColor, ref _TitleBackgroundColor);
			SetColor(STR_TitleActiveBackgroundColor, ref _TitleActiveBackgroundColor);
		}
		/// <summary>
		/// Each color property follows this pattern, and it reads both Light and Dark even though
		/// only one of them is used.
		/// </summary>
		public Color TextColor {
			get {
				return SelectColor(_TextColor, Light._MenuTextColor, Dark._MenuTextColor);
			}
		}
		public Color BackgroundColor {
			get {
				return SelectColor(_BackgroundColor, Light._MenuBackgroundColor, Dark._MenuBackgroundColor);
			}
		}
		public Color SelectedTextColor {
			get {
				return SelectColor(_SelectedTextColor, Light._MenuSelectedTextColor, Dark._MenuSelectedTextColor);
			}
		}
		public Color SelectedBackgroundColor {
			get {
				return SelectColor(_SelectedBackgroundColor, Light._MenuSelectedBackgroundColor, Dark._MenuSelectedBackgroundColor);
			}
		}
		public Color SelectedBorderColor {
			get {
				return SelectColor(_SelectedBorderColor, Light._MenuSelectedBorderColor, Dark._MenuSelectedBorderColor);
			}
		}
		public Color BorderRightOuterColor {
			get {
				return SelectColor(_BorderRightOuterColor, Light._MenuBorderRightOuterColor, Dark._MenuBorderRightOuterColor);
			}
		}
		public Color BorderRightInnerColor {
			get {
				return SelectColor(_BorderRightInnerColor, Light._MenuBorderRightInnerColor, Dark._MenuBorderRightInnerColor);
			}
		}
		public Color BorderLeftOuterColor {
			get {
				return SelectColor(_BorderLeftOuterColor, Light._MenuBorderLeftOuterColor, Dark._MenuBorderLeftOuterColor);
			}
		}
		public Color BorderLeftInnerColor {
			get {
				return SelectColor(_BorderLeftInnerColor, Light._MenuBorderLeftInnerColor, Dark._MenuBorderLeftInnerColor);
			}
		}
		public Color BorderTopColor {
			get {
				return SelectColor(_BorderTopColor, Light._MenuBorderTopColor, Dark._MenuBorderTopColor);
			}
		}
		public Color BorderBottomColor {
			get {
				return SelectColor(_BorderBottomColor, Light._MenuBorderBottomColor, Dark._MenuBorderBottomColor);
			}
		}
		public Color TitleTextColor {
			get {
				return SelectColor(_TitleTextColor, Light._TitleTextColor, Dark._TitleTextColor);
			}
		}
		public Color TitleActiveTextColor {
			get {
				return SelectColor(_TitleActiveTextColor, Light._TitleActiveTextColor, Dark._TitleActiveTextColor);
			}
		}
		public Color TitleBackgroundColor {
			get {
				return SelectColor(_TitleBackgroundColor, Light._TitleBackgroundColor, Dark._TitleBackgroundColor);
			}
		}
		public Color TitleActiveBackgroundColor {
			get {
				return SelectColor(_TitleActiveBackgroundColor, Light._TitleActiveBackgroundColor, Dark._TitleActiveBackgroundColor);
			}
		}

	}
}
