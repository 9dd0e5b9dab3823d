/*
 * Holds one colorable item: its name, display text, marker and line style, packed foreground and
 * background values and font flags. An item is either bound to a FontAndColorCategoryImpl or
 * standalone with fixed colors. Items built from IDE defaults start invalid and fetch colors from
 * the IDE's font-and-color storage on the first color read, then ask their category to save them
 * to decoupled storage. Color values are decoded by flag bits as an indexed palette entry, a
 * system color, a reference to another item's foreground or background, or plain RGB in the low 24
 * bits. LoadFrom and StoreTo use a section named after the item, with one key per field including
 * the invalid flag.
 */
using System;
using System.Drawing;
using Microsoft.VisualStudio.TextManager.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.Win32;
using DevExpress.ZenmeRix.Interop;
using System.ComponentModel;
using HResult = DevExpress.ZenmeRix.Win32.HResult;

namespace DevExpress.SolriNex.Core
{
    public class FontAndColorSetting : IFontAndColorSetting
    {
        /// <summary>
        /// These flag bits are tested in InterpretColor in this order; COLOR_MASK keeps the low 24
        /// bits, which hold the RGB, the palette index, the system color index or the tracked item
        /// position.
        /// </summary>
        const int INDEXED_COLOR = 0x01000000;
        const int SYSTEM_COLOR = 0x10000000;
        const int TRACKS_FOREGROUND = 0x04000000;
        const int TRACKS_BACKGROUND = 0x08000000;
        const int COLOR_MASK = 0xffffff;

        const string STR_LocalName = @"LocalName";        
        const string STR_Description = @"Description";
        const string STR_AutoBackground = @"AutoBackground";
        const string STR_AutoForeground = @"AutoForeground";
        const string STR_MarkerVisualStyle = @"MarkerVisualStyle";
        const string STR_LineStyle = @"LineStyle";
        const string STR_Flags = @"Flags";
        const string STR_Background = @"Background";
        const string STR_Foreground = @"Foreground";
        const string STR_FontFlags = @"FontFlags";
        const string STR_Invalid = @"Invalid";

        /// <summary>
        /// True means the colors and font flags must be re-read from IDE storage before use.
        /// </summary>
        bool _Invalid;
        /// <summary>
        /// Null only for standalone items; refreshing colors, tracked colors and bold inheritance
        /// all go through the category.
        /// </summary>
        FontAndColorCategoryImpl _Category;
        string _Name;
        string _LocalName;
        string _Description;
        uint _AutoBackground = 0;
        uint _AutoForeground = 0;
        MARKERVISUAL _MarkerVisualStyle = 0;
        LINESTYLE _LineStyle = 0;
        __FCITEMFLAGS _Flags = 0;
        uint _Background = 0;
        uint _Foreground = 0;
        uint _FontFlags;

        // Internals

        internal __FCITEMFLAGS Flags
        {
            get { return _Flags; }
        }

        // Constructors

        internal FontAndColorSetting(FontAndColorCategoryImpl category, AllColorableItemInfo info)
            : this(category)
        {
            // Only descriptive fields are copied here, not the colors or font flags, so the item
            // starts invalid and reads them from storage later.
            _Name = info.bstrName;
            _LocalName = info.bstrLocalizedName;
            _Description = info.bstrDescription;
            _AutoBackground = info.crAutoBackground;
            _AutoForeground = info.crAutoForeground;
            _MarkerVisualStyle = (MARKERVISUAL)info.dwMarkerVisualStyle;
            _LineStyle = info.eLineStyle;
            _Flags = (__FCITEMFLAGS)info.fFlags;

            _Invalid = true;
        }

        private FontAndColorSetting(FontAndColorCategoryImpl category)
        {
            // Every bound item needs its category for refresh and tracked-color lookups, so null
            // is rejected up front.
            if (category == null)
                throw new ArgumentNullException("category");
            _Category = category;
        }

        internal FontAndColorSetting(string name, Color foreground, Color background)
            : this(name, foreground, background, false)
        {
        }

        internal FontAndColorSetting(string name, Color foreground, Color background, bool bold)
        {
            // Standalone item: ToWin32 yields a COLORREF without flag bits, so InterpretColor
            // reads it back as plain RGB; the item starts valid and never needs a refresh.
            _Category = null;
            _Name = name;
            _LocalName = string.Empty;
            _Description = string.Empty;
            _AutoBackground = 0;
            _AutoForeground = 0;
            _MarkerVisualStyle = 0;
            _LineStyle = 0;
            _Flags = 0;
            _Foreground = (uint)ColorTranslator.ToWin32(foreground);
            _Background = (uint)ColorTranslator.ToWin32(background);
            _FontFlags = (uint)(bold ? FontAndColorFlags.Bold : 0);
            _Invalid = false;
        }

        internal FontAndColorSetting(
            FontAndColorCategoryImpl category,
            string name,
            DecoupledStorage storage)
        {
            // After validation, all remaining fields come from the section named after the item.
            if (String.IsNullOrEmpty(name))
                throw new ArgumentException("name is null or empty.", "name");
            if (storage == null)
                throw new ArgumentNullException("storage", "storage is null.");
            if (category == null)
                throw new ArgumentException("category", "category is null.");

            _Category = category;
            _Name = name;
            LoadFrom(storage);
        }

        Color GetIndexedColor(COLORINDEX index)
        {
            // User text entries resolve through the IDE plain-text setting, and an unknown index
            // gives Color.Empty.
            switch (index)
            {
                case COLORINDEX.CI_USERTEXT_FG:
                    return SolriNex.VSSettings.PlainText.ForegroundColor;
                case COLORINDEX.CI_USERTEXT_BK:
                    return SolriNex.VSSettings.PlainText.BackgroundColor;
                case COLORINDEX.CI_BLACK:
                    return Color.Black;
                case COLORINDEX.CI_WHITE:
                    return Color.White;
                case COLORINDEX.CI_MAROON:
                    return Color.Maroon;
                case COLORINDEX.CI_DARKGREEN:
                    return Color.Green;
                case COLORINDEX.CI_BROWN:
                    return Color.Olive;
                case COLORINDEX.CI_DARKBLUE:
                    return Color.Navy;
                case COLORINDEX.CI_PURPLE:
                    return Color.Purple;
                case COLORINDEX.CI_AQUAMARINE:
                    return Color.DarkCyan;
                case COLORINDEX.CI_LIGHTGRAY:
                    return Color.Silver;
                case COLORINDEX.CI_DARKGRAY:
                    return Color.Gray;
                case COLORINDEX.CI_RED:
                    return Color.Red;
                case COLORINDEX.CI_GREEN:
                    return Color.Lime;
                case COLORINDEX.CI_YELLOW:
                    return Color.Yellow;
                case COLORINDEX.CI_BLUE:
                    return Color.Blue;
                case COLORINDEX.CI_MAGENTA:
                    return Color.Magenta;
                case COLORINDEX.CI_CYAN:
                    return Color.Cyan;
                case COLORINDEX.CI_SYSSEL_FG:
                    return SystemColors.HighlightText;
                case COLORINDEX.CI_SYSSEL_BK:
                    return SystemColors.Highlight;
                case COLORINDEX.CI_SYSINACTSEL_FG:
                    return SystemColors.InactiveCaptionText;
                case COLORINDEX.CI_SYSINACTSEL_BK:
                    return SystemColors.InactiveCaption;
                case COLORINDEX.CI_SYSWIDGETMGN_BK:
                    return SystemColors.Control;
                case COLORINDEX.CI_SYSPLAINTEXT_FG:
                    return SystemColors.WindowText;
                case COLORINDEX.CI_SYSPLAINTEXT_BK:
                    return SystemColors.Window;
                default:
                    return Color.Empty;
            }
        }

        Color InterpretColor(uint value)
        {
            // The first matching flag wins, so a value carrying several flag bits is decoded by
            // the earliest test; for example 0x00FF0000 has no flags and becomes blue, because a
            // COLORREF is laid out as 0x00BBGGRR.
            if ((value & INDEXED_COLOR) == INDEXED_COLOR)
                return GetIndexedColor((COLORINDEX)(value & COLOR_MASK));
            else if ((value & SYSTEM_COLOR) == SYSTEM_COLOR)
                return ColorTranslator.FromWin32((int)NativeMethods.GetSysColor((int)value & COLOR_MASK));
            else if ((value & TRACKS_FOREGROUND) == TRACKS_FOREGROUND)
            {
                // The low bits index an item through the category indexer, and reading that item's
                // color can itself trigger a refresh.
                FontAndColorSetting setting = Category[(int)value & COLOR_MASK];
                if (setting == null)
                    return Color.Empty;
                return setting.ForegroundColor;
            }
            else if ((value & TRACKS_BACKGROUND) == TRACKS_BACKGROUND)
            {
                FontAndColorSetting setting = Category[(int)value & COLOR_MASK];
                if (setting == null)
                    return Color.Empty;
                return setting.BackgroundColor;
            }
            return ColorTranslator.FromWin32((int)value & COLOR_MASK);
        }

        bool LoadData(IVsFontAndColorStorage storage)
        {
            ColorableItemInfo[] itemInfo = new ColorableItemInfo[1];
            int hr = storage.GetItem(_Name, itemInfo);

            // On failure the fields and the invalid flag stay as they were, so the next color read
            // retries the load.
            if (!HRESULT.Succeeded(hr))
            {
                Log.SendError(@"IVsFontAndColorStorage.GetItem returned an error for '{0}': 0x{1}", _Name, hr.ToString(@"x8"));
                return false;
            }

            _Background = itemInfo[0].crBackground;
            _Foreground = itemInfo[0].crForeground;
            _FontFlags = itemInfo[0].dwFontFlags;
            _Invalid = false;

            return true;
        }

        internal static FontAndColorSetting Create(FontAndColorCategoryImpl category, string name, IVsFontAndColorStorage storage)
        {
            // Each failed step or exception returns null, and a result is returned only when its
            // current colors also load.
            IVsFontAndColorDefaultsProvider defaultsProvider = VisualStudioServices.Query<IVsFontAndColorDefaultsProvider>(category.ServiceID);
            if (defaultsProvider == null)
                return null;

            try
            {
                Guid id = category.ID;
                object idata;
                int hr = defaultsProvider.GetObject(ref id, out idata);

                if (HResult.Failed(hr))
                    return null;

                IVsFontAndColorDefaults defaults = idata as IVsFontAndColorDefaults;
                if (defaults == null)
                    return null;

                AllColorableItemInfo[] colorableItemInfo = new AllColorableItemInfo[1];
                hr = defaults.GetItemByName(name, colorableItemInfo);
                if (HResult.Failed(hr))
                    return null;

                FontAndColorSetting result = new FontAndColorSetting(category, colorableItemInfo[0]);
                if (result.LoadData(storage))
                    return result;

                return null;
            }
            catch (Exception ex)
            {
                Log.SendException(ex);
                return null;
            }
        }

        void RefreshData()
        {
            // Requires a category, because the storage is opened by the category's ID.
            IVsFontAndColorStorage storage = SolriNex.VSSettings.OpenStorage(_Category.ID);
            if (storage == null)
            {
                Log.SendError(@"Could not load font-and-color setting '{0}'", _Name);
                return;
            }

            try
            {
                LoadData(storage);
            }
            finally
            {
                SolriNex.VSSettings.CloseStorage();
            }
        }

        internal bool RefreshDataIfNeeded()
        {
            // Returns true whenever a refresh was attempted, even if the load failed.
            if (!_Invalid)
                return false;
            RefreshData();
            return true;
        }

        internal void RefreshAndStoreIfNeeded()
        {
            // A refreshed item is written back through the category, which saves only items that
            // are in its list.
            if (RefreshDataIfNeeded() && (_Category != null))
                _Category.Store(this);
        }

        // To/From

        public void LoadFrom(DecoupledStorage storage)
        {
            // Missing keys fall back to empty or zero, except Invalid, which defaults to true so
            // the item refreshes from the IDE.
            _LocalName = storage.ReadString(_Name, STR_LocalName, "");
            _Description = storage.ReadString(_Name, STR_Description, "");
            _AutoBackground = (uint)storage.ReadInt32(_Name, STR_AutoBackground, 0);
            _AutoForeground = (uint)storage.ReadInt32(_Name, STR_AutoForeground, 0);
            _MarkerVisualStyle = storage.ReadEnum<MARKERVISUAL>(_Name, STR_MarkerVisualStyle, 0);
            _LineStyle = storage.ReadEnum<LINESTYLE>(_Name, STR_LineStyle, 0);
            _Flags = storage.ReadEnum<__FCITEMFLAGS>(_Name, STR_Flags, 0);
            _Background = (uint)storage.ReadInt32(_Name, STR_Background, 0);
            _Foreground = (uint)storage.ReadInt32(_Name, STR_Foreground, 0);
            _FontFlags = (uint)storage.ReadInt32(_Name, STR_FontFlags, 0);
            _Invalid = storage.ReadBoolean(_Name, STR_Invalid, true);

            // An item without a stored local name is marked valid, so its stored colors, possibly
            // zero, are used without an IDE refresh.
            if (String.IsNullOrEmpty(_LocalName))
                _Invalid = false;
        }

        public void StoreTo(DecoupledStorage storage)
        {
            // Mirrors LoadFrom key by key; the uint-to-int casts keep the bit pattern, so values
            // with the high flag bits survive the round trip.
            storage.WriteString(_Name, STR_LocalName, _LocalName);
            storage.WriteString(_Name, STR_Description, _Description);
            storage.WriteInt32(_Name, STR_AutoBackground, (int)_AutoBackground);
            storage.WriteInt32(_Name, STR_AutoForeground, (int)_AutoForeground);
            storage.WriteEnum(_Name, STR_MarkerVisualStyle, _MarkerVisualStyle);
            storage.WriteEnum(_Name, STR_LineStyle, _LineStyle);
            storage.WriteEnum(_Name, STR_Flags, _Flags);
            storage.WriteInt32(_Name, STR_Background, (int)_Background);
            storage.WriteInt32(_Name, STR_Foreground, (int)_Foreground);
            storage.WriteInt32(_Name, STR_FontFlags, (int)_FontFlags);
            storage.WriteBoolean(_Name, STR_Invalid, _Invalid);
        }

        internal void Invalidate()
        {
            _Invalid = true;
        }

        internal void Load(IVsFontAndColorStorage storage)
        {
            // Used by the category's Load after it has opened storage; unlike a color read, it
            // neither opens storage nor triggers a store.
            LoadData(storage);
        }

        // Properties

        public FontAndColorCategory Category
        {
            get { return _Category; }
        }

        public string Name
        {
            get { return _Name; }
        }

        public string LocalName
        {
            get { return _LocalName; }
        }

        public string Description
        {
            get { return _Description; }
        }

        public Color BackgroundColor
        {
            get
            {
                // Refreshing and storing come first, so the packed value is current before it is
                // decoded.
                RefreshAndStoreIfNeeded();
                return InterpretColor(_Background);
            }
        }

        public Color ForegroundColor
        {
            get
            {
                RefreshAndStoreIfNeeded();
                return InterpretColor(_Foreground);
            }
        }

        public bool IsBold
        {
            get
            {
                // Bold is inherited from the plain-text item only when the inherit flag is set and
                // that item is a different setting; otherwise the own Bold bit decides, and no
                // refresh happens here.
                if (((_FontFlags & (uint)FontAndColorFlags.BoldIsInherited) == (uint)FontAndColorFlags.BoldIsInherited)
                    && (Category.PlainTextSetting != null)
                    && (Category.PlainTextSetting != this))
                    return Category.PlainTextSetting.IsBold;
                return (_FontFlags & (uint)FontAndColorFlags.Bold) == (uint)FontAndColorFlags.Bold;
            }
        }

        [Obsolete("Do not use")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public uint Background
        {
            get
            {
                RefreshAndStoreIfNeeded();
                return _Background;
            }
        }

        [Obsolete("Do not use")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public uint Foreground
        {
            get
            {
                RefreshAndStoreIfNeeded();
                return _Foreground;
            }
        }

        [Obsolete("Do not use")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public uint FontFlags
        {
            get
            {
                RefreshAndStoreIfNeeded();
                return _FontFlags;
            }
        }

        [Obsolete("Do not use")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public bool IsStrikethrough
        {
            // Reads the cached flags without a refresh, so an invalid item reports its stale or
            // zero value.
            get { return (_FontFlags & (uint)FontAndColorFlags.StrikeThrough) == (uint)FontAndColorFlags.StrikeThrough; }
        }

    }
}
