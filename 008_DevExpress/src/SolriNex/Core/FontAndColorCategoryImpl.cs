/*
 * Caches one Visual Studio font-and-color category: its font face, size, character set and base
 * category, plus its colorable item settings. It loads these lazily from the IDE's defaults
 * provider and font-and-color storage, and mirrors them to a decoupled storage page keyed by
 * category, page name and IDE version. Items live in an ordered list and a by-name dictionary, and
 * RegisterSettingByName keeps the dictionary and the plain-text shortcut in step. Font getters
 * reload when the base class reports the category invalid, while Count and index access load every
 * item on first use. LoadFromStorage and StoreToStorage share one layout: a "Root" section holding
 * count, font keys, base category and "Setting N" names, then one section per setting.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization.Formatters;
using System.Runtime.Serialization.Formatters.Soap;
using EnvDTE;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.Interop;
using DevExpress.ZenmeRix.Win32;
using DevExpress.SolriNex.Win32;
using DevExpress.SolriNex.Core;
using Microsoft.VisualStudio.Shell.Interop;

namespace DevExpress.SolriNex.Core
{
    public class FontAndColorCategoryImpl : FontAndColorCategory
    {
        /// <summary>
        /// Section of the decoupled storage that holds the category-level keys and the ordered
        /// "Setting N" item names.
        /// </summary>
        const string STR_Root = @"Root";

        /// <summary>
        /// Written by StoreToStorage; LoadFromStorage treats a missing or non-positive count as no
        /// cached data.
        /// </summary>
        const string STR_ItemsCount = @"Count";

        const string STR_LocalName = @"LocalName";
        const string STR_FontName = @"FontName";
        const string STR_FontSize = @"FontSize";
        const string STR_FontCharSet = @"FontCharSet";

        const string STR_BaseCategoryID = @"BaseCategoryID";
      
        /// <summary>
        /// Filled either through the out parameter of GetBaseCategory or by parsing the string
        /// saved under STR_BaseCategoryID.
        /// </summary>
        private Guid _BaseCategoryID = Guid.Empty;

        string _FontName;
        
        int _FontSize;
        
        CharSet _FontCharSet;

        /// <summary>
        /// Shortcut to the first registered setting named STR_PlainText or STR_Text; every
        /// Invalidate call resets it to null.
        /// </summary>
        FontAndColorSetting _PlainTextSetting;

        internal FontAndColorCategoryImpl()
        {
            _FontName = String.Empty;
            _FontCharSet = CharSet.Default;
        }

        /// <summary>
        /// Unlike the parameterless constructor, this leaves _FontName null until data is loaded.
        /// </summary>
        internal FontAndColorCategoryImpl(string name, Guid id, Guid serviceID, int priority) : base(name, id, serviceID, priority)
        {
        }

        void LoadData(IVsFontAndColorStorage storage, bool createItems)
        {
            // Cleared first so that a missing provider or a failed GetObject leaves LocalName null
            // rather than holding a stale value.
            LocalName = null;

            IVsFontAndColorDefaultsProvider defaultsProvider = VisualStudioServices.Query<IVsFontAndColorDefaultsProvider>(ServiceID);
            if (defaultsProvider == null)
                return;

            Guid id = ID;
            object idata;
            int hr = defaultsProvider.GetObject(ref id, out idata);

            if (HResult.Failed(hr))
                return;

            // The as-cast yields null when the object lacks the interface, and the callee then
            // returns without loading anything.
            LoadDataFromFontAndColorDefaults(storage, idata as IVsFontAndColorDefaults, createItems);
        }

        void LoadDataFromFontAndColorDefaults(IVsFontAndColorStorage storage, IVsFontAndColorDefaults defaults, bool createItems)
        {
            // Order matters: a failed name or base-category call returns before the font fields
            // are touched, but a failed GetFont throws.
            if (defaults == null)
                return;

            string localName;
            int hr = defaults.GetCategoryName(out localName);

            if (HResult.Failed(hr))
                return;

            LocalName = localName;

            hr = defaults.GetBaseCategory(out _BaseCategoryID);

            if (HResult.Failed(hr))
                return;


            FontInfo[] fontInfo = new FontInfo[1];
            
            hr = storage.GetFont(null, fontInfo);
            if (HResult.Failed(hr))
                HRESULT.ThrowOnError(hr);

            _FontName = fontInfo[0].bstrFaceName;
            _FontSize = fontInfo[0].wPointSize;
            _FontCharSet = (CharSet)fontInfo[0].iCharSet;

            // With createItems false only the category-level font data is refreshed, and the
            // existing item collections are left as they are.
            if (createItems)
            {
                int itemCount;

                try
                {
                    hr = defaults.GetItemCount(out itemCount);
                    if (HResult.Failed(hr))
                    {
                        Log.SendErrorWithStackTrace(@"IVsFontAndColorDefaults.GetItemCount() failed with a bad HRESULT: 0x{0:x8}", hr);
                        return;
                    }
                }
                catch (Exception ex)
                {
                    Log.SendException("Exception raised while calling IVsFontAndColorDefaults.GetItemsCount().", ex);
                    return;
                }

                // Both collections are replaced, so previously loaded settings are dropped;
                // itemCount is used only as a capacity hint.
                ItemsByIndex = new List<FontAndColorSetting>(itemCount);
                ItemsByName = new Dictionary<string, FontAndColorSetting>(itemCount);

                for (int x = 0; x < itemCount; x++)
                {
                    AllColorableItemInfo[] colorableItemInfo = new AllColorableItemInfo[1];
                    hr = defaults.GetItem(x, colorableItemInfo);

                    // Items that fail to load are skipped, so ItemsByIndex can be shorter than
                    // itemCount and list positions can differ from the provider's indices.
                    if (HResult.Failed(hr))
                        continue;

                    string name = colorableItemInfo[0].bstrName;
                    // The first item with a given name wins, and later duplicates are left out of
                    // the list too, which keeps the list and the dictionary consistent.
                    if (ItemsByName.ContainsKey(name))
                        continue;

                    FontAndColorSetting newSetting = new FontAndColorSetting(this, colorableItemInfo[0]);
                    RegisterSettingByName(newSetting);
                    ItemsByIndex.Add(newSetting);
                }
            }
        }
       
        FontAndColorSetting RegisterSettingByName(FontAndColorSetting setting)
        {
            // Dictionary.Add throws on a duplicate key, so every caller checks ContainsKey first;
            // the plain-text shortcut is set only once per invalidation.
            if (_PlainTextSetting == null)
            {
                if (setting.Name == STR_PlainText || setting.Name == STR_Text)
                {
                    _PlainTextSetting = setting;
                }
            }

            ItemsByName.Add(setting.Name, setting);
            return setting;
        }

        private void LoadDataFromVS(bool createItems)
        {
            // Exceptions during loading are logged and swallowed, so callers continue with
            // whatever state loading reached; the storage is closed in every case.
            IVsFontAndColorStorage cStore = SolriNex.VSSettings.OpenStorage(ID);

            try
            {
                LoadData(cStore, createItems);
            }
            catch (Exception ex)
            {
                Log.SendException(ex);
                Log.SendError(String.Format(@"LoadDataFromVS failure. Category: {0}.", Name));
            }
            finally
            {
                SolriNex.VSSettings.CloseStorage();
            }
        }

        private void StoreFontToStorage()
        {
            // Returns without writing when SetStorageName has not supplied both names; the
            // obtained storage is disposed here.
            DecoupledStorage storage = GetDecoupledStorage();
            if (storage == null)
                return;

            using (storage)
                StoreFontToStorage(storage);
        }

        private void StoreFontToStorage(DecoupledStorage storage)
        {
            if (storage == null)
                return;

            // Writes only the font block, not the item count or the items themselves.
            storage.WriteString(STR_Root, STR_LocalName, LocalName);
            storage.WriteString(STR_Root, STR_FontName, FontName);
            storage.WriteInt32(STR_Root, STR_FontSize, FontSize);
            storage.WriteEnum(STR_Root, STR_FontCharSet, FontCharSet);
            // The Guid's string form is written here and parsed back with new Guid in
            // LoadFromStorage.
            storage.WriteString(STR_Root, STR_BaseCategoryID, BaseCategoryID.ToString());            
        }

        DecoupledStorage GetDecoupledStorage()
        {
            // Returns null until SetStorageName has provided both names; the caller owns the
            // returned storage and must dispose it.
            if (String.IsNullOrEmpty(_Category) || String.IsNullOrEmpty(_PageName))
                return null;

            // Appending the IDE version keeps a separate page per version, for example "Colors"
            // plus version "10.0" gives "Colors10.".
            string pageName = String.Format("{0}{1}", _PageName, GetVSVersion());
            DecoupledStorage result = SolriNex.Options.GetStorage(_Category, pageName);
            result.SuppressErrorDialog = true;
            return result;
        }

        private string GetVSVersion()
        {
            string result = SolriNex.ApplicationObject.Version;
            // A single trailing '0' is removed, so "10.0" becomes "10." and "11.10" becomes
            // "11.1".
            if (result.Length > 0 && result[result.Length - 1] == '0')
            {
                // remove minor
                result = result.Remove(result.Length - 1, 1);
            }
            return result;
        }

        void ReloadDataIfNeeded()
        {
            // Reloads only the font data, not the items; Validate runs even if the load failed,
            // and the font block is then saved.
            if (!Invalid)
                return;

            LoadDataFromVS(false);
            Validate();

            StoreFontToStorage();
        }

        protected override FontAndColorSetting GetItemByName(string name)
        {
            FontAndColorSetting result = GetItemByNameInternal(name);
            if (result != null)
                return result;
            // When neither the cached items nor the IDE know the name, the default settings table
            // supplies the result.
            return DefaultFontAndColorSettings.ByName(name);
        }

        protected override FontAndColorSetting GetItemByIndex(int index)
        {
            // An empty list triggers a full load again on every call until the load yields items.
            if (ItemsByIndex == null || ItemsByIndex.Count == 0)
                LoadDataFromVS(true);
            return base.GetItemByIndex(index);
        }
    
        internal override FontAndColorSetting PlainTextSetting
        {
            get
            {
                return _PlainTextSetting;
            }
        }

        internal FontAndColorSetting GetItemByNameInternal(string name)
        {
            // Lookup order: an empty name goes to the defaults table, then the plain-text
            // shortcut, then the dictionary, and finally a single-item request to the IDE that is
            // cached.
            if (String.IsNullOrEmpty(name))
                return DefaultFontAndColorSettings.ByName(name);

            if (name == STR_PlainText && PlainTextSetting != null)
                return PlainTextSetting;
            FontAndColorSetting result = null;

            if ((ItemsByName != null) && ItemsByName.TryGetValue(name, out result))
                return result;
            return DemandFromVSByName(name);
        }

        internal override void Invalidate()
        {
            // The parameterless form discards the item collections entirely.
            Invalidate(true);
        }

        internal void Invalidate(bool clear)
        {
            // With clear false and a non-empty list, setting objects are kept but each is marked
            // invalid so its colors reload on the next read; the dictionary still resolves the
            // plain-text name.
            _PlainTextSetting = null;

            if (clear)
            {
                ItemsByIndex = null;
                ItemsByName = null;
            }
            else if ((ItemsByIndex != null) && (ItemsByIndex.Count > 0))
            {
                foreach (FontAndColorSetting item in ItemsByIndex)
                    item.Invalidate();
            }
            else if (ItemsByName != null)
                ItemsByName.Clear();

            base.Invalidate();
        }

        internal override void Load()
        {
            IVsFontAndColorStorage storage = SolriNex.VSSettings.OpenStorage(ID);
            // On failure this returns before Validate, so the category stays invalid.
            if (storage == null)
            {
                Log.SendError(@"Could not load font-and-color category '{0}'", Name);
                return;
            }

            try
            {
                // Loads the item list from the defaults provider, then reads each item's current
                // colors and font flags from the open storage.
                LoadData(storage, true);
                if (ItemsByIndex != null)
                    foreach (FontAndColorSetting setting in ItemsByIndex)
                        setting.Load(storage);
            }
            finally
            {
                SolriNex.VSSettings.CloseStorage();
            }
            // Runs after the storage is closed, even if LoadData returned early.
            base.Validate();
        }

        /// <summary>
        /// The created setting goes into the dictionary only, not into ItemsByIndex, so it affects
        /// neither Count nor Store; if the name is already cached, the new object is returned
        /// without replacing the cached one.
        /// </summary>
        FontAndColorSetting DemandFromVSByName(string name)
        {
            IVsFontAndColorStorage storage = SolriNex.VSSettings.OpenStorage(ID);
            if (storage == null)
            {
                Log.SendError(@"Could not load font-and-color category '{0}'", Name);
                return null;
            }

            try
            {
                FontAndColorSetting result = FontAndColorSetting.Create(this, name, storage);
                if (result == null)
                    return null;
                if (ItemsByName == null)
                    ItemsByName = new Dictionary<string, FontAndColorSetting>();
                if (!(ItemsByName.ContainsKey(result.Name)))
                {
                    RegisterSettingByName(result);
                }

                return result;
            }
            finally
            {
                SolriNex.VSSettings.CloseStorage();
            }
        }

        internal void Store(FontAndColorSetting setting)
        {
            // Only settings that are in the list can be saved, because their list position names
            // their "Setting N" key; the item count key is not updated here.
            if (ItemsByIndex == null)
                return;

            DecoupledStorage storage = GetDecoupledStorage();
            if (storage == null)
                return;

            int index;
            using (storage)
            {
                index = ItemsByIndex.IndexOf(setting);
                if ((index < 0) || (index >= ItemsByIndex.Count))
                    return;
                storage.WriteString(STR_Root, String.Format(@"Setting {0}", index), setting.Name);
                setting.StoreTo(storage);
            }

        }

        /// <summary>
        /// Both are set by SetStorageName and must be non-empty before any decoupled storage is
        /// opened.
        /// </summary>
        string _Category;
        string _PageName;

        internal void SetStorageName(string category, string pageName)
        {
            _Category = category;
            _PageName = pageName;
        }

        public override string FontName
        {
            get
            {
                // Every font getter first reloads the category-level font data when the category
                // is invalid.
                ReloadDataIfNeeded();
                return _FontName;
            }
        }

        public override int FontSize
        {
            get
            {
                ReloadDataIfNeeded();
                return _FontSize;
            }
        }

        public override CharSet FontCharSet
        {
            get
            {
                ReloadDataIfNeeded();
                return _FontCharSet;
            }
        }

        public override int Count
        {
            get
            {
                // An empty list starts a full load; a load that fails leaves the list null and the
                // count 0.
                if (ItemsByIndex == null || ItemsByIndex.Count == 0)
                    LoadDataFromVS(true);
                if (ItemsByIndex == null)
                    return 0;

                return ItemsByIndex.Count;
            }
        }

        public bool LoadFromStorage()
        {
            DecoupledStorage storage = GetDecoupledStorage();
            if (storage == null)
                return false;

            using (storage)
            {
                // Each early false return leaves the fields read so far changed and the
                // collections possibly partly filled, and Validate is not called.
                int itemsCount = storage.ReadInt32(STR_Root, STR_ItemsCount, 0);
                if (itemsCount <= 0)
                    return false;

                LocalName = storage.ReadString(STR_Root, STR_LocalName, "");
                _FontName = storage.ReadString(STR_Root, STR_FontName, "");
                if (String.IsNullOrEmpty(_FontName))
                    return false;

                // A missing size falls back to 10 points.
                _FontSize = storage.ReadInt32(STR_Root, STR_FontSize, 10);
                _FontCharSet = storage.ReadEnum<CharSet>(STR_Root, STR_FontCharSet, CharSet.Default);

                string id = storage.ReadString(STR_Root, STR_BaseCategoryID, "");
                if (String.IsNullOrEmpty(id))
                    return false;

                // new Guid throws FormatException on a malformed string, which propagates out of
                // this method.
                _BaseCategoryID = new Guid(id);
                
                ItemsByIndex = new List<FontAndColorSetting>();
                ItemsByName = new Dictionary<string, FontAndColorSetting>();
                
                for (int i = 0; i < itemsCount; i++)
                {
                    string name = storage.ReadString(STR_Root, String.Format(@"Setting {0}", i), "");
                    if (String.IsNullOrEmpty(name))
                        return false;
                    
                    // The setting reads its own section before the duplicate check, and duplicates
                    // are discarded.
                    FontAndColorSetting setting = new FontAndColorSetting(this, name, storage);
                    if (!ItemsByName.ContainsKey(name))
                    {
                        ItemsByIndex.Add(setting);
                        RegisterSettingByName(setting);
                    }
                }
            }
            // Marks the category valid only when every item name was read.
            Validate();
            return true;
        }

        public void StoreToStorage(bool dontRefresh)
        {
            // The loop evaluates Count on each pass, and its first evaluation may trigger a full
            // load from the IDE.
            if (!dontRefresh)
            {
                // Refresh all data
                for (int i = 0; i < Count; i++)
                    ItemsByIndex[i].RefreshDataIfNeeded();
            }

            DecoupledStorage storage = GetDecoupledStorage();
            if (storage == null)
                return;

            using (storage)
            {
                // The page is wiped before writing, so items missing from the current list do not
                // survive.
                storage.ClearAll();

                // The count goes first; LoadFromStorage rejects the page when it is not positive.
                storage.WriteInt32(STR_Root, STR_ItemsCount, Count);
                StoreFontToStorage(storage);
                for (int i = 0; i < Count; i++)
                {
                    storage.WriteString(STR_Root, String.Format(@"Setting {0}", i), ItemsByIndex[i].Name);
                    ItemsByIndex[i].StoreTo(storage);
                }
            }
        }

    }
}
