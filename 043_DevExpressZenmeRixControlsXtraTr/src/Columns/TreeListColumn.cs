// Missing own logic of the tree list: columns, their options, the column collection and the visible/sorted column lists.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Columns {
	/// <summary>
	/// Every option starts out true, and each setter raises Changed only when the stored value
	/// actually flips.
	/// </summary>
	public class OptionsColumn : BaseOptions {
		bool allowEdit = true, allowFocus = true, allowSort = true, showInCustomizationForm = true, allowFilter = true;
		public event BaseOptionChangedEventHandler Changed { add { ChangedCore += value; } remove { ChangedCore -= value; } }
		/// <summary>
		/// The early return means the old value is always the negation of the new one, so the event
		/// arguments carry (name, !value, value) without storing anything else.
		/// </summary>
		void Set(ref bool field, bool value, string name) {
			if(field == value) return;
			field = value;
			OnChanged(new BaseOptionChangedEventArgs(name, !value, value));
		}
		public bool AllowEdit { get { return allowEdit; } set { Set(ref allowEdit, value, "AllowEdit"); } }
		public bool AllowFocus { get { return allowFocus; } set { Set(ref allowFocus, value, "AllowFocus"); } }
		public bool AllowSort { get { return allowSort; } set { Set(ref allowSort, value, "AllowSort"); } }
		public bool AllowFilter { get { return allowFilter; } set { Set(ref allowFilter, value, "AllowFilter"); } }
		public bool ShowInCustomizationForm { get { return showInCustomizationForm; } set { Set(ref showInCustomizationForm, value, "ShowInCustomizationForm"); } }
	}
	/// <summary>
	/// sortIndex and sortOrder are internal so the tree can rewrite them directly when it renumbers
	/// or clears sorting, without going back through the setters that would resort again.
	/// </summary>
	public class TreeListColumn : Component {
		internal int sortIndex = -1;
		internal SortOrder sortOrder = SortOrder.None;
		string name = string.Empty, fieldName = string.Empty, caption;
		int width = 75;
		FixedStyle fixedStyle;
		readonly OptionsColumn optionsColumn = new OptionsColumn();
		public TreeListColumn() {
			// Option changes reach the tree only while the column is attached; a detached column
			// keeps its options silently.
			optionsColumn.Changed += (s, e) => { if(TreeList != null) TreeList.ColumnOptionsChanged(this, e); };
			AllowIncrementalSearch = true;
		}
		public TreeList TreeList { get; internal set; }
		/// <summary>
		/// While the column is sited, the site's name wins over the stored one. Assigning null
		/// stores an empty string.
		/// </summary>
		public string Name { get { return Site != null ? Site.Name : name; } set { name = value ?? string.Empty; } }
		public string FieldName { get { return fieldName; } set { fieldName = value ?? string.Empty; Changed(); } }
		/// <summary>
		/// A null or empty caption falls back to the field name, so a column with field "Price" and
		/// no caption shows "Price".
		/// </summary>
		public string Caption { get { return string.IsNullOrEmpty(caption) ? fieldName : caption; } set { caption = value; Changed(); } }
		/// <summary>
		/// A detached column reports string; an attached one asks the tree's data for the type of
		/// its field.
		/// </summary>
		public Type ColumnType { get { return TreeList == null ? typeof(string) : TreeList.Data.GetColumnType(FieldName); } }
		public OptionsColumn OptionsColumn { get { return optionsColumn; } }
		public RepositoryItem ColumnEdit { get; set; }
		public bool AllowIncrementalSearch { get; set; }
		/// <summary>
		/// Width is clamped to at least 20, so setting 5 stores 20. The tree is notified on every
		/// set, even when the width is unchanged.
		/// </summary>
		public int Width { get { return width; } set { width = Math.Max(20, value); if(TreeList != null) TreeList.InternalColumnWidthChanged(this); } }
		public int VisibleWidth { get { return Visible ? width : 0; } }
		public FixedStyle Fixed { get { return fixedStyle; } set { fixedStyle = value; Changed(); } }
		/// <summary>
		/// Visibility is derived from the tree's VisibleColumns, so a detached column is never
		/// visible and setting Visible on it does nothing. Showing a hidden column requests index
		/// int.MaxValue; a column that is already visible passes its current index.
		/// </summary>
		public bool Visible { get { return VisibleIndex >= 0; } set { VisibleIndex = value ? (Visible ? VisibleIndex : int.MaxValue) : -1; } }
		public int VisibleIndex {
			get { return TreeList == null ? -1 : TreeList.VisibleColumns.IndexOf(this); }
			set { if(TreeList != null) TreeList.SetColumnVisibleIndex(this, value); }
		}
		/// <summary>
		/// An attached column goes through RecalcSortColumns, which adds it to or drops it from the
		/// sorted list and resorts; a detached column only stores the order.
		/// </summary>
		public SortOrder SortOrder {
			get { return sortOrder; }
			set {
				if(sortOrder == value) return;
				sortOrder = value;
				if(TreeList != null) TreeList.RecalcSortColumns(this, false);
			}
		}
		public int SortIndex {
			get { return sortIndex; }
			// An attached column goes through SetSortedColumnIndex, which clamps and resorts; a
			// detached column stores the raw value until it is attached.
			set { if(TreeList != null) TreeList.SetSortedColumnIndex(this, value); else sortIndex = value; }
		}
		void Changed() { if(TreeList != null) TreeList.InternalColumnChanged(this); }
		public override string ToString() { return Caption; }
	}
	/// <summary>
	/// TreeList is assigned before the column is listed and CollectionChanged is raised, so
	/// handlers see an attached column.
	/// </summary>
	public class TreeListColumns : ICollection {
		readonly List<TreeListColumn> list = new List<TreeListColumn>();
		public TreeListColumns(TreeList treeList) { TreeList = treeList; }
		public TreeList TreeList { get; private set; }
		public event CollectionChangeEventHandler CollectionChanged;
		public int Count { get { return list.Count; } }
		public TreeListColumn this[int index] { get { return list[index]; } }
		/// <summary>
		/// Exact, case-sensitive match. When field names repeat, the first column wins; when none
		/// matches, the result is null.
		/// </summary>
		public TreeListColumn this[string fieldName] { get { return list.Find(c => c.FieldName == fieldName); } }
		public TreeListColumn ColumnByFieldName(string fieldName) { return this[fieldName]; }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
		void ICollection.CopyTo(Array array, int index) { ((ICollection)list).CopyTo(array, index); }
		object ICollection.SyncRoot { get { return this; } }
		bool ICollection.IsSynchronized { get { return false; } }
		/// <summary>
		/// There is no duplicate check, so adding the same column twice lists it twice.
		/// </summary>
		public void Add(TreeListColumn column) {
			column.TreeList = TreeList;
			list.Add(column);
			OnChanged(CollectionChangeAction.Add, column);
		}
		public TreeListColumn AddField(string fieldName) {
			// FieldName is set before Add attaches the column, so the Changed call in the setter
			// does not reach the tree.
			TreeListColumn column = new TreeListColumn { FieldName = fieldName };
			Add(column);
			return column;
		}
		public TreeListColumn AddVisible(string fieldName) {
			TreeListColumn column = AddField(fieldName);
			// Visible is set only after Add, because a detached column cannot become visible.
			column.Visible = true;
			return column;
		}
		public void Remove(TreeListColumn column) {
			// An absent column returns with no event. TreeList is cleared only after the event, so
			// removal handlers still see the column attached.
			if(!list.Remove(column)) return;
			OnChanged(CollectionChangeAction.Remove, column);
			column.TreeList = null;
		}
		public void Clear() {
			// A snapshot is iterated because each Remove shrinks the list. Each removal raises its
			// own event.
			foreach(TreeListColumn column in list.ToArray()) Remove(column);
		}
		void OnChanged(CollectionChangeAction action, TreeListColumn column) {
			if(CollectionChanged != null) CollectionChanged(this, new CollectionChangeEventArgs(action, column));
		}
	}
	public class VisibleColumnsList : ICollection {
		readonly List<TreeListColumn> list = new List<TreeListColumn>();
		public int Count { get { return list.Count; } }
		/// <summary>
		/// Out-of-range indexes give null instead of throwing; focus code checks the result for
		/// null.
		/// </summary>
		public TreeListColumn this[int index] { get { return index >= 0 && index < list.Count ? list[index] : null; } }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
		void ICollection.CopyTo(Array array, int index) { ((ICollection)list).CopyTo(array, index); }
		object ICollection.SyncRoot { get { return this; } }
		bool ICollection.IsSynchronized { get { return false; } }
		public void Add(TreeListColumn column) { list.Add(column); }
		/// <summary>
		/// The index is clamped, so -5 inserts at 0 and int.MaxValue appends.
		/// </summary>
		public void Insert(int index, TreeListColumn column) { list.Insert(Math.Min(Math.Max(0, index), list.Count), column); }
		public void RemoveAt(int index) { list.RemoveAt(index); }
		public bool Remove(TreeListColumn column) { return list.Remove(column); }
		public int IndexOf(TreeListColumn column) { return list.IndexOf(column); }
		public void Clear() { list.Clear(); }
	}
	// Orders columns by sort index; unsorted columns come last.
	public class ColumnSortIndexComparer : IComparer {
		/// <summary>
		/// With sort indexes 2, -1 and 0, the columns order as 0, 2, -1, because -1 is treated as
		/// int.MaxValue.
		/// </summary>
		public int Compare(object x, object y) {
			int a = ((TreeListColumn)x).SortIndex, b = ((TreeListColumn)y).SortIndex;
			if(a < 0) a = int.MaxValue;
			if(b < 0) b = int.MaxValue;
			return a.CompareTo(b);
		}
	}
}
