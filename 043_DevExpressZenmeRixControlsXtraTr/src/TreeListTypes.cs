// Missing own logic of the tree list: its enums, the delegates and event arguments its events name, the localizer, the
// appearance collection, the customization form, the accessible object, the printer and the Coded UI handler.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.CodedUISupport;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	public enum ShowButtonModeEnum { Default, ShowAlways, ShowForFocusedCell, ShowForFocusedRow, ShowOnlyInEditor }
	public enum ScrollVisibility { Never, Always, Auto }
	public enum TreeListState { Regular, Normal, NodePressed, Editing, ColumnDragging, ColumnSizing, NodeDragging }
	public enum TreeListDragNodesMode { Default, Standard, Advanced }
	public enum LineStyle { None, Percent50, Dark, Light, Solid }
	public enum FixedStyle { None, Left, Right }
	public enum ServiceColumnEnum { KeyFieldName, ParentFieldName, ImageIndexFieldName }
	public enum NodeChangeTypeEnum { Add, Remove, Expanded, Collapsed, Value }
	public enum TreeListStringId { ColumnNamePrefix }
	/// <summary>
	/// These handlers take plain EventArgs. Only the handlers with their own argument types further
	/// down carry node or column data.
	/// </summary>
	public delegate void CustomDrawNodeIndicatorEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawColumnHeaderEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawNodePreviewEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawNodeCellEventHandler(object sender, CustomDrawNodeCellEventArgs e);
	public delegate void CalcNodeHeightEventHandler(object sender, CalcNodeHeightEventArgs e);
	public delegate void GetStateImageEventHandler(object sender, GetStateImageEventArgs e);
	public delegate void CustomDrawFooterEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawRowFooterEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawNodeIndentEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawFooterCellEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawRowFooterCellEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawEmptyAreaEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawNodeImagesEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawNodeCheckBoxEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawNodeButtonEventHandler(object sender, EventArgs e);
	public delegate void CustomDrawObjectEventHandler(object sender, EventArgs e);
	public delegate void TreeListMenuItemClickEventHandler(object sender, EventArgs e);
	public delegate void TreeListMenuEventHandler(object sender, EventArgs e);
	public delegate void PopupMenuShowingEventHandler(object sender, EventArgs e);
	public delegate void LayoutUpgadeEventHandler(object sender, EventArgs e);
	public delegate void LayoutAllowEventHandler(object sender, EventArgs e);
	public delegate void VirtualTreeGetChildNodesEventHandler(object sender, EventArgs e);
	public delegate void VirtualTreeGetCellValueEventHandler(object sender, EventArgs e);
	public delegate void VirtualTreeSetCellValueEventHandler(object sender, EventArgs e);
	public delegate void DragObjectDropEventHandler(object sender, EventArgs e);
	public delegate void DragObjectStartEventHandler(object sender, EventArgs e);
	public delegate void DragObjectOverEventHandler(object sender, EventArgs e);
	public delegate void FilterControlEventHandler(object sender, EventArgs e);
	public delegate void FilterPopupListBoxEventHandler(object sender, EventArgs e);
	public delegate void FilterPopupDateEventHandler(object sender, EventArgs e);
	public delegate void FilterPopupCheckedListBoxEventHandler(object sender, EventArgs e);
	public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);
	public delegate void FilterNodeEventHandler(object sender, FilterNodeEventArgs e);
	public delegate void NodeEventHandler(object sender, NodeEventArgs e);
	public delegate void BeforeExpandEventHandler(object sender, BeforeExpandEventArgs e);
	public delegate void FocusedNodeChangedEventHandler(object sender, FocusedNodeChangedEventArgs e);
	public delegate void FocusedColumnChangedEventHandler(object sender, FocusedColumnChangedEventArgs e);
	public delegate void ColumnChangedEventHandler(object sender, ColumnChangedEventArgs e);
	/// <summary>
	/// Base of the node event arguments; the node is fixed when the arguments are built.
	/// </summary>
	public class NodeEventArgs : EventArgs {
		public NodeEventArgs(TreeListNode node) { Node = node; }
		public TreeListNode Node { get; private set; }
	}
	public class BeforeExpandEventArgs : NodeEventArgs {
		public BeforeExpandEventArgs(TreeListNode node, bool canExpand) : base(node) { CanExpand = canExpand; }
		/// <summary>
		/// CanExpand starts at the value passed in and can be changed by a handler.
		/// </summary>
		public bool CanExpand { get; set; }
	}
	public class FilterNodeEventArgs : NodeEventArgs {
		public FilterNodeEventArgs(TreeListNode node) : base(node) { }
		/// <summary>
		/// Handled starts false.
		/// </summary>
		public bool Handled { get; set; }
	}
	public class CellValueChangedEventArgs : NodeEventArgs {
		public CellValueChangedEventArgs(TreeListColumn column, TreeListNode node, object value) : base(node) { Column = column; Value = value; }
		public TreeListColumn Column { get; private set; }
		public object Value { get; private set; }
	}
	public class FocusedNodeChangedEventArgs : NodeEventArgs {
		/// <summary>
		/// Node is the node that now has focus and OldNode the one that had it. The column
		/// arguments below also take the new column first.
		/// </summary>
		public FocusedNodeChangedEventArgs(TreeListNode oldNode, TreeListNode node) : base(node) { OldNode = oldNode; }
		public TreeListNode OldNode { get; private set; }
	}
	public class FocusedColumnChangedEventArgs : EventArgs {
		public FocusedColumnChangedEventArgs(TreeListColumn column, TreeListColumn oldColumn) { Column = column; OldColumn = oldColumn; }
		public TreeListColumn Column { get; private set; }
		public TreeListColumn OldColumn { get; private set; }
	}
	public class ColumnChangedEventArgs : EventArgs {
		public ColumnChangedEventArgs(TreeListColumn column) { Column = column; }
		public TreeListColumn Column { get; private set; }
	}
	public class TreeListLocalizer {
		/// <summary>
		/// One shared instance is created with the type, and Active always returns it.
		/// </summary>
		static readonly TreeListLocalizer active = new TreeListLocalizer();
		public static TreeListLocalizer Active { get { return active; } }
		/// <summary>
		/// ColumnNamePrefix gives "col", and any other id gives its enum name.
		/// </summary>
		public string GetLocalizedString(TreeListStringId id) { return id == TreeListStringId.ColumnNamePrefix ? "col" : id.ToString(); }
	}
	public class TreeListAppearanceCollection {
		/// <summary>
		/// Each of the three appearances raises its changes again as this collection's Changed
		/// event, with the collection as sender and the original arguments.
		/// </summary>
		public TreeListAppearanceCollection(TreeList treeList) {
			Row = new AppearanceObject("Row");
			HeaderPanel = new AppearanceObject("HeaderPanel");
			FocusedRow = new AppearanceObject("FocusedRow");
			Row.Changed += OnChanged;
			HeaderPanel.Changed += OnChanged;
			FocusedRow.Changed += OnChanged;
		}
		public AppearanceObject Row { get; private set; }
		public AppearanceObject HeaderPanel { get; private set; }
		public AppearanceObject FocusedRow { get; private set; }
		public event EventHandler Changed;
		void OnChanged(object sender, EventArgs e) { if(Changed != null) Changed(this, e); }
	}
	// Lists the hidden columns a user can drag back into the tree.
	public class TreeListCustomizationForm : Form {
		readonly TreeList treeList;
		readonly ListBox list = new ListBox { Dock = DockStyle.Fill };
		public TreeListCustomizationForm(TreeList treeList) {
			this.treeList = treeList;
			Controls.Add(list);
			UpdateSize();
			// The size is set before the list is filled, so the height depends on the row count
			// setting and not on how many columns are listed.
			RefreshColumns();
		}
		/// <summary>
		/// The width stays as it is, and the client height fits CustomizationRowCount items plus
		/// four pixels: items 13 high and 7 rows give 95.
		/// </summary>
		public void UpdateSize() { ClientSize = new Size(ClientSize.Width, list.ItemHeight * treeList.CustomizationRowCount + 4); }
		public void RefreshColumns() {
			list.Items.Clear();
			// Lists the caption of each hidden column that is allowed in the form. The list does
			// not follow later column changes until this is called again.
			foreach(TreeListColumn column in treeList.Columns)
				if(!column.Visible && column.OptionsColumn.ShowInCustomizationForm) list.Items.Add(column.Caption);
		}
		/// <summary>
		/// Counts the listed captions, which are only the hidden columns allowed in the form.
		/// </summary>
		public int ColumnCount { get { return list.Items.Count; } }
	}
	public class TreeListControlAccessible : Control.ControlAccessibleObject {
		public TreeListControlAccessible(TreeList treeList) : base(treeList) { TreeList = treeList; }
		public TreeList TreeList { get; private set; }
		// The node whose id is objectId, as an accessible row.
		public AccessibleObject GetAccessibleObjectById(int objectId, int childId) {
			// A new wrapper is made on each call, and an unknown id gives null.
			TreeListNode node = TreeList.FindNodeByID(objectId);
			return node == null ? null : new NodeAccessible(this, node);
		}
		class NodeAccessible : AccessibleObject {
			readonly AccessibleObject parent;
			readonly TreeListNode node;
			public NodeAccessible(AccessibleObject parent, TreeListNode node) { this.parent = parent; this.node = node; }
			public override AccessibleObject Parent { get { return parent; } }
			public override AccessibleRole Role { get { return AccessibleRole.OutlineItem; } }
			/// <summary>
			/// The name is the node's value in the first visible column as text, or the node's Id
			/// when no column is visible.
			/// </summary>
			public override string Name { get { return node.TreeList.VisibleColumns.Count > 0 ? Convert.ToString(node.GetValue(node.TreeList.VisibleColumns[0])) : node.Id.ToString(); } }
		}
	}
	public class TreeListPrinter : IDisposable {
		public TreeListPrinter(TreeList treeList) { TreeList = treeList; }
		public TreeList TreeList { get; private set; }
		public int LayoutVersion { get; private set; }
		/// <summary>
		/// LayoutVersion starts at 0 and rises by one on each call.
		/// </summary>
		public void PrintLayoutChanged() { LayoutVersion++; }
		public void Dispose() { }
	}
	public class CloneInfoCollection : List<object> { }
	public class TreeListFilterInfoCollection : List<object> { }
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.CodedUISupport {
	public enum TreeListControlTypesSupported { TreeList = 1 }
	class CodedUIMessagesHandler {
		/// <summary>
		/// Only identify-control messages are answered, and any other message is left unchanged. A
		/// TreeList sender gets the tree list family flag combined by bitwise or with its type
		/// value 1, and any other sender is reported as unknown.
		/// </summary>
		public static void ProcessCodedUIMessage(ref Message message, object sender) {
			if(!CodedUIUtils.IsIdentifyControlMessage(ref message, sender)) return;
			int result = (int)DXControlsSupported.DXUnknown;
			if(sender is TreeList) result = (int)DXControlsSupported.ControlFamilyTreeList | (int)TreeListControlTypesSupported.TreeList;
			message.Result = new IntPtr(result);
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Painter {
	public class TreeListPainter : IDisposable {
		/// <summary>
		/// Drag images are 16 by 16 pixels, and the image list is disposed together with the
		/// painter.
		/// </summary>
		public TreeListPainter() { NodeDragImages = new ImageList { ImageSize = new Size(16, 16) }; }
		public ImageList NodeDragImages { get; private set; }
		public void Dispose() { NodeDragImages.Dispose(); }
	}
}
