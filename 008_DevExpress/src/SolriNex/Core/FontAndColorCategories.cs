/*
 * Builds, once at construction, the list of font-and-colour categories registered with Visual
 * Studio and lets callers find them by position, GUID or registry name. BuildFontCategories walks
 * the FontAndColors subkeys under the machine hive. For each one it reads the category from the
 * per-user Cache key when it can, and otherwise asks the registering package's defaults provider.
 * Every result goes into three parallel collections. BuildFontCategoryGroups then runs so each
 * group can collect its member categories from the finished list. Invalidate and LoadAll later
 * forward to every stored category.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.Interop;
using DevExpress.ZenmeRix.Win32;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.Win32;

namespace DevExpress.SolriNex.Core {
	public class FontAndColorCategories {
		/// <summary>
		/// Three views of the same categories: registry enumeration order, category GUID, and the
		/// registry subkey name.
		/// </summary>
		private List<FontAndColorCategory> _FontCategoriesByIndex;
		private Dictionary<Guid, FontAndColorCategory> _FontCategoriesByID;
		private Dictionary<string, FontAndColorCategory> _FontCategoriesByName;

		internal FontAndColorCategories() : base() {
			_FontCategoriesByIndex = new List<FontAndColorCategory>();
			_FontCategoriesByID = new Dictionary<Guid, FontAndColorCategory>();
			_FontCategoriesByName = new Dictionary<string, FontAndColorCategory>();
			// Order matters: groups resolve their member GUIDs against _FontCategoriesByIndex, so
			// every category must be loaded before BuildFontCategoryGroups runs.
			BuildFontCategories();
			BuildFontCategoryGroups();
		}

		/// <summary>
		/// Never returns null: a missing key yields a new empty FontAndColorCategoryImpl, so the
		/// GUID and name indexers below always give an object, even for unknown keys.
		/// </summary>
		private static FontAndColorCategory GetValue<TKey>(Dictionary<TKey, FontAndColorCategory> dictionary, TKey key) {
			FontAndColorCategory categoryByKey;
			if (dictionary.TryGetValue(key, out categoryByKey))
				return categoryByKey;
			else
				return new FontAndColorCategoryImpl();
		}

		/// <summary>
		/// Only FontAndColorCategoryGroup entries act; each receives the whole list and keeps the
		/// members it was registered with.
		/// </summary>
		private void BuildFontCategoryGroups() {
			foreach (FontAndColorCategory category in _FontCategoriesByIndex) {
				FontAndColorCategoryGroup group = category as FontAndColorCategoryGroup;
				if (group != null) {
					group.AddCategories(_FontCategoriesByIndex);
				}
			}
		}

		private void BuildFontCategories() {
			// The FontAndColors path is built under the shell's registry root and opened read-only
			// in HKLM; if it is absent, a warning is logged and the collections stay empty.
			string registryRoot = ShellUtils.GetRegistryRoot();
			string fontAndColorsRoot = System.IO.Path.Combine(registryRoot, "FontAndColors");
			RegistryKey fontAndColorsKey = Registry.LocalMachine.OpenSubKey(fontAndColorsRoot);
			if (fontAndColorsKey == null) {
				Log.SendWarning("Problem building font categories from registry.");
				return;
			}
			// The cache uses the same relative path plus "Cache" but lives in HKCU; when it is
			// missing, every category goes through the service query.
			string fontAndColorsCache = System.IO.Path.Combine(fontAndColorsRoot, "Cache");
			RegistryKey fontAndColorsCacheKey = Registry.CurrentUser.OpenSubKey(fontAndColorsCache);
			try {
				string[] categories = fontAndColorsKey.GetSubKeyNames();
				for (int i = 0; i < categories.Length; ++i) {
					string category = categories[i];
					// A name already stored is skipped, so only the first subkey with a given name
					// is kept.
					if (_FontCategoriesByName.ContainsKey(category))
						continue;
					if (string.IsNullOrEmpty(category))
						continue;
					RegistryKey fontAndColorsCategoryKey = fontAndColorsKey.OpenSubKey(category);
					if (fontAndColorsCategoryKey == null)
						continue;

					try {
						Log.SendMsg("Loading category {0}", category);
						// Both "Category" and "Package" must be string values; anything else skips
						// the subkey without logging.
						object strategoryID = fontAndColorsCategoryKey.GetValue("Category");
						if (strategoryID == null || strategoryID.GetType() != typeof(string))
							continue;
						object strserviceID = fontAndColorsCategoryKey.GetValue("Package");
						if (strserviceID == null || strserviceID.GetType() != typeof(string))
							continue;
						string strCategoryID = (string)strategoryID;
						string strServiceID = (string)strserviceID;
						FontAndColorCategory aCategory = null;
						// Cached data is tried first; the defaults provider is queried only when
						// the cache key is missing or gives nothing for this category.
						if (fontAndColorsCacheKey != null) {
							aCategory = GetCategory(fontAndColorsCacheKey, category, strCategoryID, strServiceID);
						}
						if (aCategory == null) {
							// A malformed GUID string throws FormatException here, which the catch
							// below logs before the loop moves to the next subkey.
							Guid lCategoryID = new Guid(strCategoryID);
							Guid lServiceId = new Guid(strServiceID);
							aCategory = GetCategory(VisualStudioServices.Query<IVsFontAndColorDefaultsProvider>(lServiceId), category, lCategoryID, lServiceId);
						}
						if (aCategory == null)
							continue;
						// A category is added to all three collections together, keyed by its own
						// ID and by the registry subkey name.
						_FontCategoriesByIndex.Add(aCategory);
						_FontCategoriesByID.Add(aCategory.ID, aCategory);
						_FontCategoriesByName.Add(category, aCategory);
					}
					catch (Exception ex) {
						Log.SendException("Problem loading category \"" + categories[i] + "\"", ex);
					}
					finally {
						// The per-category key is closed in finally, whether the entry was added,
						// skipped by continue or failed.
						fontAndColorsCategoryKey.Close();
					}
				}
			}
			finally {
				if (fontAndColorsCacheKey != null) {
					fontAndColorsCacheKey.Close();
				}
				fontAndColorsKey.Close();
			}
		}

		/// <summary>
		/// Reads a category from the per-user cache, where each category is a subkey named by its
		/// GUID string. If IsGroup equals 1, it makes a group whose members are the values
		/// SubcategoryGuid0 to SubcategoryGuid(n-1), where n is SubcategoryCount, dropping
		/// duplicates and empty strings. For example, SubcategoryCount 2 reads SubcategoryGuid0 and
		/// SubcategoryGuid1. Otherwise it makes a plain category with the DWORD Priority, or 0 if
		/// that value is absent. Returns null when the subkey is missing or reading it throws, so
		/// the caller falls back to the service.
		/// </summary>
		private FontAndColorCategory GetCategory(RegistryKey fontAndColorsCache, string name, string categoryID, string serviceID) {
			if (fontAndColorsCache == null || string.IsNullOrEmpty(name))
				return null;
			RegistryKey fontAndColorsCacheCategoryKey = fontAndColorsCache.OpenSubKey(categoryID);
			if (fontAndColorsCacheCategoryKey == null)
				return null;
			// Parsed before the try, so a malformed GUID here propagates to the caller's handler
			// instead of being logged in this method.
			Guid lCategoryID = new Guid(categoryID);
			Guid lServiceId = new Guid(serviceID);
			try {
				object objIsGroup = fontAndColorsCacheCategoryKey.GetValue("IsGroup");
				int isGroup = 0;
				if (objIsGroup != null && objIsGroup.GetType() == typeof(int)) {
					isGroup = (int)objIsGroup;
				}
				if (isGroup == 1) {
					List<Guid> categories = new List<Guid>();
					object objSubcategoryCount = fontAndColorsCacheCategoryKey.GetValue("SubcategoryCount");
					int subcategoryCount = 0;
					if (objSubcategoryCount != null && objSubcategoryCount.GetType() == typeof(int))
						subcategoryCount = (int)objSubcategoryCount;
					for (int j = 0; j < subcategoryCount; ++j) {
						string subCategoryName = string.Format("SubcategoryGuid{0}", j);
						object idCategoryRef = fontAndColorsCacheCategoryKey.GetValue(subCategoryName);
						if (idCategoryRef == null || idCategoryRef.GetType() != typeof(string))
							continue;
						string strIDCategoryRef = (string)idCategoryRef;
						if (string.IsNullOrEmpty(strIDCategoryRef))
							continue;
						Guid guidRef = new Guid(strIDCategoryRef);
						if (!categories.Contains(guidRef))
							categories.Add(guidRef);
					}
					return new FontAndColorCategoryGroup(name, lCategoryID, lServiceId, categories);
				}
				else {
					int priority = 0;
					object objPriority = fontAndColorsCacheCategoryKey.GetValue("Priority");
					if (objPriority != null && objPriority.GetType() == typeof(int))
						priority = (int)objPriority;
					return new FontAndColorCategoryImpl(name, lCategoryID, lServiceId, priority);
				}
			}
			catch (Exception e) {
				Log.SendException(e);
				return null;
			}
			finally {
				fontAndColorsCacheCategoryKey.Close();
			}

		}

		/// <summary>
		/// Asks the package's defaults provider for the object registered under the category GUID.
		/// A null provider, an empty name or a failed HRESULT yields null. Otherwise Create decides
		/// whether the object becomes a plain category or a group.
		/// </summary>
		private FontAndColorCategory GetCategory(IVsFontAndColorDefaultsProvider defaultsProvider, string name, Guid lCategoryID, Guid lServiceId) {
			if (defaultsProvider == null || string.IsNullOrEmpty(name))
				return null;
			object pvObj;
			int hr = defaultsProvider.GetObject(ref lCategoryID, out pvObj);
			if (HResult.Failed(hr))
				return null;
			return FontAndColorCategory.Create(pvObj, name, lCategoryID, lServiceId);
		}

		internal bool Contains(string name) {
			return _FontCategoriesByName.ContainsKey(name);
		}

		/// <summary>
		/// Marks every category stale; groups also drop their cached settings.
		/// </summary>
		internal void Invalidate() {
			foreach (FontAndColorCategory category in _FontCategoriesByIndex) {
				category.Invalidate();
			}
		}

		internal void LoadAll() {
			foreach (FontAndColorCategory category in _FontCategoriesByIndex) {
				category.Load();
			}
		}

		public int Count {
			get { return _FontCategoriesByIndex.Count; }
		}
		/// <summary>
		/// Looks up the category stored under the registry name "Text Editor"; like the name
		/// indexer, it returns an empty category if that name was not loaded.
		/// </summary>
		public FontAndColorCategory TextEditor {
			get { return this["Text Editor"]; }
		}
		/// <summary>
		/// Throws ArgumentOutOfRangeException for an index outside 0 to Count-1.
		/// </summary>
		public FontAndColorCategory this[int index] {
			get { return _FontCategoriesByIndex[index]; }
		}
		public FontAndColorCategory this[Guid id] {
			get { return GetValue<Guid>(_FontCategoriesByID, id); }
		}
		public FontAndColorCategory this[string name] {
			get { return GetValue<string>(_FontCategoriesByName, name); }
		}
	}
}
