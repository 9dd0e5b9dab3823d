/*
 * Represents a category with no settings of its own that merges those of its member categories. It
 * keeps the member GUIDs from construction. AddCategories later picks the matching plain
 * categories out of the full list and sorts them by ascending Priority. Lookups read through
 * lazily built caches, with earlier members in that order taking precedence, and fall back to
 * DefaultFontAndColorSettings when no member has the setting. Invalidate clears the caches and
 * invalidates the members.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Win32;
using Microsoft.VisualStudio.Shell.Interop;
namespace DevExpress.SolriNex.Core {
	public class FontAndColorCategoryGroup : FontAndColorCategory {
		private List<FontAndColorCategoryImpl> _Categories;
		private FontAndColorSetting _PlainTextSetting;
		private List<Guid> _Guids;
		/// <summary>
		/// Groups always get priority 0; a null member list leaves _Guids null, so AddCategories
		/// later does nothing.
		/// </summary>
		internal FontAndColorCategoryGroup(string name, Guid id, Guid serviceID, IEnumerable<Guid> categories) : base(name, id, serviceID, 0) {
			if (categories != null)
				_Guids = new List<Guid>(categories);
		}
		private void Sort() {
			Comparison<FontAndColorCategoryImpl> comparison = delegate(FontAndColorCategoryImpl x, FontAndColorCategoryImpl y) {
				// Sorts ascending by Priority, so members with priorities 5 and 2 end up as [2,
				// 5]. Null entries compare equal, and because List.Sort is unstable, the order of
				// equal priorities is not fixed.
				return x == null || y == null ? 0 : x.Priority > y.Priority ? 1 : x.Priority < y.Priority ? -1 : 0;
			};
			_Categories.Sort(comparison);
		}
		/// <summary>
		/// Merges members in sorted order; when two members share a setting name, the one met first
		/// wins and the later one is left out of both collections.
		/// </summary>
		private void BuildInternalCollections() {
			if (_Categories == null)
				return;
			ItemsByIndex = new List<FontAndColorSetting>();
			ItemsByName = new Dictionary<string, FontAndColorSetting>();
			foreach (FontAndColorCategoryImpl category in _Categories) {
				for (int i = 0; i < category.Count; ++i) {
					FontAndColorSetting setting = category[i];
					if (!ItemsByName.ContainsKey(setting.Name)) {
						ItemsByName.Add(setting.Name, setting);
						if (!ItemsByIndex.Contains(setting))
							ItemsByIndex.Add(setting);
					}
				}
			}
		}
		protected override FontAndColorSetting GetItemByIndex(int index) {
			// An empty or cleared list triggers a rebuild, which also replaces any partial name
			// cache filled by GetSettingFromCategories.
			if (ItemsByIndex == null || ItemsByIndex.Count == 0) {
				BuildInternalCollections();
			}
			return ItemsByIndex[index];
		}
		protected override FontAndColorSetting GetItemByName(string name) {
			// "Plain Text" always goes through PlainTextSetting and bypasses the name cache.
			if (name == STR_PlainText)
				return PlainTextSetting;
			FontAndColorSetting setting;
			if (ItemsByName != null && ItemsByName.TryGetValue(name, out setting)) {
				return setting;
			}
			setting = GetSettingFromCategories(name);
			if (setting == null)
				return DefaultFontAndColorSettings.ByName(name);
			return setting;
		}
		/// <summary>
		/// Asks each member in sorted order and caches the first hit under its name. The index list
		/// is not touched, so the name cache can hold entries the index list lacks.
		/// </summary>
		private FontAndColorSetting GetSettingFromCategories(string name) {
			if (ItemsByName == null)
				ItemsByName = new Dictionary<string, FontAndColorSetting>();
			if (_Categories == null)
				return null;
			foreach (FontAndColorCategoryImpl category in _Categories) {
				FontAndColorSetting setting = category.GetItemByNameInternal(name);
				if (setting != null) {
					if (!ItemsByName.ContainsKey(setting.Name)) {
						ItemsByName.Add(setting.Name, setting);
					}
					return setting;
				}
			}
			return null;
		}
		public void AddCategories(IEnumerable<FontAndColorCategory> categories) {
			if (categories == null || _Guids == null || _Guids.Count == 0)
				return;
			if (_Categories == null)
				_Categories = new List<FontAndColorCategoryImpl>();
			foreach (FontAndColorCategory category in categories) {
				FontAndColorCategoryImpl impl = category as FontAndColorCategoryImpl;
				// Takes only FontAndColorCategoryImpl entries registered as members, each once;
				// groups listed as members are skipped.
				if (impl != null && !_Categories.Contains(impl) && _Guids.Contains(impl.ID))
					_Categories.Add(impl);
			}
			Sort();
		}
		internal override void Invalidate() {
			base.Invalidate();
			ItemsByIndex = null;
			ItemsByName = null;
			_PlainTextSetting = null;
			if (_Categories == null)
				return;
			foreach (FontAndColorCategoryImpl category in _Categories) {
				category.Invalidate();
			}
		}
		/// <summary>
		/// Caches only a setting found among the members; the default fallback is returned
		/// uncached, so the members are searched again next time.
		/// </summary>
		internal override FontAndColorSetting PlainTextSetting {
			get {
				if (_PlainTextSetting != null)
					return _PlainTextSetting;
				if (_Categories == null)
					return null;
				_PlainTextSetting = GetSettingFromCategories(STR_PlainText);
				if (_PlainTextSetting != null)
					return _PlainTextSetting;
				return DefaultFontAndColorSettings.ByName(STR_PlainText);
			}
		}

		public override string FontName {
			// Font name, size and charset come from the first member after sorting, the one with
			// the lowest Priority; with no members they are empty, 0 and CharSet.Default.
			get { return _Categories == null || _Categories.Count == 0 ? string.Empty : _Categories[0].FontName; }
		}

		public override int FontSize {
			get { return _Categories == null || _Categories.Count == 0 ? 0 : _Categories[0].FontSize; }
		}

		public override CharSet FontCharSet {
			get { return _Categories == null || _Categories.Count == 0 ? CharSet.Default : _Categories[0].FontCharSet; }
		}
	}
}
