using DevExpress.SolriNex.Diagnostics.Core;
using System.ComponentModel;
using System.Collections;
using System;
using System.Xml.Serialization;
using DevExpress.SolriNex.Common;
using System.Collections.Generic;
namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// Represents the ColorSettingCollection.
	/// </summary>
	[ListBindable(false)]
	public class ColorSettingCollection : CollectionBase {
		/// <summary>
		/// Assigned by ColorSettingGroup.Items. While it is null, added items keep their current
		/// ParentGroup.
		/// </summary>
		private ColorSettingGroup _Owner = null;
		/// <summary>
		/// Gets a ColorSetting object from the collection specified by an index.
		/// </summary>
		public virtual ColorSetting this[int index] {
			get { return List[index] as ColorSetting; }
		}
		/// <summary>
		/// Gets the ColorSetting object from the collection specified by name.
		/// </summary>
		public virtual ColorSetting this[string name] {
			get {
				// Name matching is case-sensitive and returns the first match, or null if none
				// matches. The group indexer ignores case.
				foreach (ColorSetting setting in List)
					if (setting.Name == name)
						return setting;
				return null;
			}
		}
		/// <summary>
		/// Adds an object of the ColorSetting type to the end of the collection.
		/// </summary>
		public virtual int Add(ColorSetting item) {
			// A null item is ignored and returns -1. An item already present is not added twice;
			// its existing index is returned.
			if(item == null)
				return -1;
			if(Contains(item))
				return IndexOf(item);
			if (Owner != null)
				item.ParentGroup = Owner;
			return List.Add(item);
		}
		/// <summary>
		/// Copies the elements of an array to the end of the collection.
		/// </summary>
		public virtual void AddRange(ColorSetting[] items) {
			foreach (ColorSetting item in items)
				Add(item);
		}
		/// <summary>
		/// Removes a specific ColorSetting object from the collection.
		/// </summary>
		public virtual void Remove(ColorSetting item) {
			// Removing an item that is not in the collection does nothing. A removed item loses
			// its ParentGroup link.
			if (!Contains(item))
				return;
			List.Remove(item);
			item.ParentGroup = null;
		}
		/// <summary>
		/// Determines the index of a specific ColorSetting object within the collection.
		/// </summary>
		public virtual int IndexOf(ColorSetting item) {
			return List.IndexOf(item);
		}
		/// <summary>
		/// Determines whether the collection contains a specific ColorSetting object.
		/// </summary>
		public virtual bool Contains(ColorSetting item) {
			return List.Contains(item);
		}
		/// <summary>
		/// This method perfoms custom operations when the contents of the ColorSettingCollection are cleared.
		/// </summary>
		protected override void OnClear() {
			// Items are removed from the end so the remaining indices stay valid while the loop
			// runs.
			for (int i = Count - 1; i >= 0; --i) {
				RemoveAt(i);
			}
		}
		/// <summary>
		/// Gets the parent element.
		/// </summary>
		public ColorSettingGroup Owner {
			get { return _Owner; }
			internal set { _Owner = value; }
		}
	}
}
