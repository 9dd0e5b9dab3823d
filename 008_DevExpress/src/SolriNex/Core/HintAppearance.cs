/*
 * Supplies the hint colors and theme state that its Messages and Shortcut sub-appearances read
 * through their owner, and raises HintsAppearanceChanged through EventNexus when colors or the
 * theme change. The constructor recolors both sub-appearances, then hooks the theme and
 * color-group change events; both handlers lead back to FireChangedEvent. The color group and the
 * dark-theme flag are fetched lazily and cached, and exceptions while reading them are swallowed.
 */
using System;
using System.Drawing;
using System.IO;
using System.Security.Permissions;

namespace DevExpress.SolriNex.Core
{
	public class HintAppearance : HintAppearanceBase
	{
        ColorSettingGroup _HintingColors;

		MessagesAppearance _Messages;
		ShortcutHintAppearance _Shortcut;

		bool? _DarkThemeEnabled = null;
		bool _UsePaintingOptions = true;
		/// <summary>
		/// Field initializers have already set _UsePaintingOptions to true, so this first
		/// UpdateColors runs fully; SubscrbeEvents comes after, and its HintingColors read triggers
		/// the group lookup.
		/// </summary>
		public HintAppearance()
		{
			UpdateColors();
			SubscrbeEvents();
		}
		~HintAppearance()
		{
			UnsubscrbeEvents();
		}
		/// <summary>
		/// Demands read permission for the color file before reading the group; a null loader
		/// engine, a null color service or any exception yields null.
		/// </summary>
		ColorSettingGroup GetHintingColorGroup()
		{
			try
			{
				if (SolriNex.LoaderEngine == null)
					return null;
				if (SolriNex.Color == null)
					return null;

				SolriNex.LoaderEngine.Demand(DevExpress.SolriNex.Common.DemandType.ReadFile, Path.Combine("Color", STR_Hinting));
				ColorSettingGroup result = SolriNex.Color.GetColorSettingGroup(STR_Hinting);
				return result;
			}
			catch
			{
			}
			return null;
		}

		/// <summary>
		/// The cache is refreshed only when it already holds a value; otherwise IsDarkThemeEnabled
		/// fills it on its next call. A failure clears it so the next read queries again. The event
		/// fires either way, but colors are not recomputed here.
		/// </summary>
		void VSSettings_VSThemeChanged(object sender, EventArgs e)
        {
			try
			{
				bool darkThemeEnabled = SolriNex.VSSettings.IsDarkThemeEnabled();
				if (_DarkThemeEnabled.HasValue)
					if (_DarkThemeEnabled != darkThemeEnabled)
						_DarkThemeEnabled = darkThemeEnabled;
			}
			catch
			{
				_DarkThemeEnabled = null;
			}

			FireChangedEvent(null);
        }

        private void HintingColors_Changed(object sender, ColorSettingsChangedEventArgs ea)
        {
            if (ea == null || HintingColors == null)
                return;
            // Changes to any other color group are ignored.
            if (_HintingColors != ea.Group)
                return;
            UpdateColors();
        }

		void SubscrbeEvents()
		{
            if (SolriNex.VSSettings != null)
                SolriNex.VSSettings.VSThemeChanged += VSSettings_VSThemeChanged;

            if (HintingColors != null)
                HintingColors.Changed += HintingColors_Changed;
		}
		void UnsubscrbeEvents()
		{
            if (SolriNex.VSSettings != null)
                SolriNex.VSSettings.VSThemeChanged -= new EventHandler(VSSettings_VSThemeChanged);

            if (HintingColors != null)
                HintingColors.Changed -= HintingColors_Changed;
		}
		void FireChangedEvent(object destination)
		{
			HintsAppearanceChangedEventArgs ea = new HintsAppearanceChangedEventArgs(this, destination);
			EventNexus.OnHintsAppearanceChanged(ea);
		}

		public MessagesAppearance Messages
		{
			get
			{
				if (_Messages == null)
					_Messages = new MessagesAppearance(this);
				return _Messages;
			}
		}
		public ShortcutHintAppearance Shortcut
		{
			get
			{
				if (_Shortcut == null)
					_Shortcut = new ShortcutHintAppearance(this);
				return _Shortcut;
			}
		}

		/// <summary>
		/// A null control is ignored. Otherwise the handler is added and an event is raised at once
		/// with the control as its destination instead of null.
		/// </summary>
		public void SubscribeToChanges(object control, HintsAppearanceChangedEventHandler handler)
		{
			if (control == null)
				return;
			EventNexus.HintsAppearanceChanged += handler;
			FireChangedEvent(control);
		}
		public void UnsubscribeFromChanges(HintsAppearanceChangedEventHandler handler)
		{
			EventNexus.HintsAppearanceChanged -= handler;
		}
		public override void UpdateColors()
		{
			if (!UsePaintingOptions)
				return;

			Messages.UpdateColors();
			Shortcut.UpdateColors();
			FireChangedEvent(null);
		}

		public override bool IsDarkThemeEnabled()
		{
			try
			{
				if (_DarkThemeEnabled != null)
					return _DarkThemeEnabled.Value;

				if (SolriNex.VSSettings != null)
					_DarkThemeEnabled = SolriNex.VSSettings.IsDarkThemeEnabled();

				if (_DarkThemeEnabled != null)
					return _DarkThemeEnabled.Value;
			}
			catch
			{
			}
			return false;
		}
		public override ColorSettingGroup HintingColors
		{
			get
			{
				// A null lookup result is not cached, so each access retries the lookup until it
				// succeeds.
				if (_HintingColors == null)
					_HintingColors = GetHintingColorGroup();
				return _HintingColors;
			}
		}
        public override bool UsePaintingOptions
        {
            get
            {
                return _UsePaintingOptions;
            }
            set
            {
                _UsePaintingOptions = value;
                UpdateColors();
            }
        }
    }
}
