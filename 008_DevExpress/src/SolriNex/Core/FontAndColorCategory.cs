/*
 * Defines the common shape of a font-and-colour category: its identity (name, GUID, owning package
 * GUID), a priority, an invalid flag, and optional setting collections that subclasses fill and
 * index by position or name. The static Create turns the COM object returned by a defaults
 * provider into either a plain category or a group, and returns null for any other object.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Win32;
using Microsoft.VisualStudio.Shell.Interop;
namespace DevExpress.SolriNex.Core {
	public abstract class FontAndColorCategory {
		protected const string STR_PlainText = "Plain Text";
		protected const string STR_Text = "Text";
		private bool _Invalid;
		private Guid _ID;
		private Guid _ServiceID;
		private string _Name;
		private string _LocalName;
		private List<FontAndColorSetting> _ItemsByIndex;
		private Dictionary<string, FontAndColorSetting> _ItemsByName;
		private int _Priority;
		private Guid _BaseCategoryID = Guid.Empty;

		/// <summary>
		/// Creates an empty category that starts valid; with no item collections, Count is 0 and
		/// both indexers return null.
		/// </summary>
		protected FontAndColorCategory() : base() {
			_Name = string.Empty;
			_ID = Guid.Empty;
			_ServiceID = Guid.Empty;
			_LocalName = string.Empty;
			_Invalid = false;
		}

		/// <summary>
		/// Named categories start invalid, so subclasses know their settings still have to be read.
		/// </summary>
		protected FontAndColorCategory(string name, Guid id, Guid serviceID, int priority) : base() {
			if (name == null) {
				throw new ArgumentNullException(name);
			}
			_Name = name;
			_ID = id;
			_ServiceID = serviceID;
			_Invalid = true;
			_Priority = priority;
		}

		protected bool Invalid {
			get { return _Invalid; }
		}

		internal Guid ServiceID {
			get { return _ServiceID; }
		}

		protected List<FontAndColorSetting> ItemsByIndex {
			get { return _ItemsByIndex; }
			set { _ItemsByIndex = value; }
		}

		protected Dictionary<string, FontAndColorSetting> ItemsByName {
			get { return _ItemsByName; }
			set { _ItemsByName = value; }
		}

		/// <summary>
		/// Returns null while no list exists; once a list is set, an index outside its range
		/// throws.
		/// </summary>
		protected virtual FontAndColorSetting GetItemByIndex(int index) {
			if (_ItemsByIndex == null)
				return null;
			return _ItemsByIndex[index];
		}

		/// <summary>
		/// Returns null for an unknown name or when no dictionary has been set.
		/// </summary>
		protected virtual FontAndColorSetting GetItemByName(string name) {
			if (_ItemsByName == null || !_ItemsByName.ContainsKey(name))
				return null;
			return _ItemsByName[name];
		}
		/// <summary>
		/// Invalidate and Validate only flip the flag; subclasses override them to drop or refresh
		/// their own state.
		/// </summary>
		internal virtual void Invalidate() {
			_Invalid = true;
		}
		protected virtual void Validate() {
			_Invalid = false;
		}
		/// <summary>
		/// Does nothing here; subclasses that load settings override it.
		/// </summary>
		internal virtual void Load() {
		}
		public Guid BaseCategoryID {
			get { return _BaseCategoryID; }
		}
		public Guid ID {
			get { return _ID; }
		}
		public string Name {
			get { return _Name; }
		}
		public virtual string LocalName {
			get { return _LocalName; }
			set { _LocalName = value; }
		}
		public int Priority {
			get { return _Priority; }
			internal set { _Priority = value; }
		}
		public virtual int Count {
			get {
				if (_ItemsByIndex == null)
					return 0;
				return _ItemsByIndex.Count;
			}
		}
		public FontAndColorSetting this[int index] {
			get { return GetItemByIndex(index); }
		}
		public FontAndColorSetting this[string name] {
			get { return GetItemByName(name); }
		}
		/// <summary>
		/// The "Plain Text" setting, which each subclass supplies; the group version falls back to
		/// the defaults table.
		/// </summary>
		abstract internal FontAndColorSetting PlainTextSetting {
			get;
		}
		public abstract string FontName {
			get;
		}
		public abstract int FontSize {
			get;
		}
		public abstract CharSet FontCharSet {
			get;
		}
		/// <summary>
		/// An IVsFontAndColorDefaults becomes a FontAndColorCategoryImpl with the provider's
		/// priority, or 0 when GetPriority fails. An IVsFontAndColorGroup becomes a
		/// FontAndColorCategoryGroup holding the distinct member GUIDs; a failed GetCount gives an
		/// empty member list, and a failed GetCategory skips that index. Any other object,
		/// including null, gives null.
		/// </summary>
		public static FontAndColorCategory Create(object pObj, string name, Guid id, Guid serviceID) {
			if (pObj is IVsFontAndColorDefaults) {
				IVsFontAndColorDefaults defaults = (IVsFontAndColorDefaults)pObj;
				ushort priority = 0;
				int hr = defaults == null ? -1 : defaults.GetPriority(out priority);
				if (HResult.Failed(hr))
					priority = 0;
				return new FontAndColorCategoryImpl(name, id, serviceID, priority);
			}
			if (pObj is IVsFontAndColorGroup) {
				IVsFontAndColorGroup group = (IVsFontAndColorGroup)pObj;
				List<Guid> categories = new List<Guid>();
				int count;
				int hr = group.GetCount(out count);
				if (!HResult.Failed(hr)) {
					for (int j = 0; j < count; ++j) {
						Guid categoryID;
						hr = group.GetCategory(j, out categoryID);
						if (!HResult.Failed(hr) && !categories.Contains(categoryID))
							categories.Add(categoryID);
					}
				}
				return new FontAndColorCategoryGroup(name, id, serviceID, categories);
			}
			return null;
		}
	}
}
