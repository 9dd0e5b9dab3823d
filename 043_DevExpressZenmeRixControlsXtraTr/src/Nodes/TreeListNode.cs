// Missing own logic of the tree list: nodes and their collections, the auto-filter node, the iterator over visible nodes,
// the node comparer that sorting uses and the selection.
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes {
	/// <summary>
	/// Children live in a collection created with this node as its parent, so each child's
	/// ParentNode is this node.
	/// </summary>
	public class TreeListNode {
		readonly TreeListNodes nodes;
		bool expanded, hasChildren, visible = true;
		/// <summary>
		/// The child collection takes its tree from the owner once, here; with no owner, the
		/// children have no tree.
		/// </summary>
		public TreeListNode(int id, TreeListNodes owner) {
			Id = id;
			Owner = owner;
			nodes = new TreeListNodes(owner == null ? null : owner.TreeList, this);
		}
		public int Id { get; private set; }
		public TreeListNodes Owner { get; internal set; }
		public TreeList TreeList { get { return Owner == null ? null : Owner.TreeList; } }
		public TreeListNode ParentNode { get { return Owner == null ? null : Owner.ParentNode; } }
		public TreeListNodes Nodes { get { return nodes; } }
		public object Tag { get; set; }
		public int StateImageIndex { get; set; } = -1;
		/// <summary>
		/// Level walks up the parents recursively: a root is 0 and a grandchild is 2.
		/// </summary>
		public int Level { get { return ParentNode == null ? 0 : ParentNode.Level + 1; } }
		/// <summary>
		/// Children that already exist keep this true even after false is assigned; after an
		/// expand, the tree resets the flag to whether any children exist.
		/// </summary>
		public bool HasChildren { get { return hasChildren || nodes.Count > 0; } set { hasChildren = value; } }
		public bool Visible {
			get { return visible; }
			set {
				if(visible == value) return;
				visible = value;
				// Filtering sets this flag, and the tree's row count is reset so that hidden rows
				// drop out.
				if(TreeList != null) TreeList.ResetRowCount();
			}
		}
		// Expanding asks the tree first, then tells it where the node stood among the visible rows.
		public bool Expanded {
			get { return expanded; }
			set {
				if(expanded == value) return;
				TreeList tree = TreeList;
				// A handler can cancel the change, leaving the flag untouched. The visible index
				// must be read before the flag flips, because the tree shifts focus and the top
				// row relative to that old position.
				if(tree != null && !tree.OnBeforeChangeExpanded(this, value)) return;
				int prevIndex = tree == null ? -1 : tree.GetVisibleIndexByNode(this);
				expanded = value;
				if(tree != null) tree.OnAfterChangeExpanded(this, prevIndex);
			}
		}
		/// <summary>
		/// Only strict ancestors count, so node.HasAsParent(node) is false. The tree uses this to
		/// test whether focus lay inside a branch that was just collapsed.
		/// </summary>
		public bool HasAsParent(TreeListNode node) {
			for(TreeListNode parent = ParentNode; parent != null; parent = parent.ParentNode)
				if(parent == node) return true;
			return false;
		}
		/// <summary>
		/// The node must be attached, since its tree's data is read without a check. A null column
		/// passes a null field name.
		/// </summary>
		public object GetValue(TreeListColumn column) { return TreeList.Data.GetValue(this, column == null ? null : column.FieldName); }
		public object GetValue(string fieldName) { return TreeList.Data.GetValue(this, fieldName); }
		public void SetValue(TreeListColumn column, object value) { TreeList.SetNodeValue(this, column, value); }
		public object this[TreeListColumn column] { get { return GetValue(column); } set { SetValue(column, value); } }
		public TreeListNode FirstNode { get { return nodes.Count > 0 ? nodes[0] : null; } }
	}
	/// <summary>
	/// Ordered children of one parent, or the roots when ParentNode is null.
	/// </summary>
	public class TreeListNodes : IEnumerable {
		readonly List<TreeListNode> list = new List<TreeListNode>();
		public TreeListNodes(TreeList treeList) : this(treeList, null) { }
		public TreeListNodes(TreeList treeList, TreeListNode parentNode) { TreeList = treeList; ParentNode = parentNode; }
		public TreeList TreeList { get; private set; }
		public TreeListNode ParentNode { get; private set; }
		public int Count { get { return list.Count; } }
		public TreeListNode this[int index] { get { return list[index]; } }
		public int IndexOf(TreeListNode node) { return list.IndexOf(node); }
		public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
		internal void AddCore(TreeListNode node) {
			// Owner is set first so the tree callbacks see the node in place. The row count is
			// reset before NodeCollectionChanged filters and lays out.
			node.Owner = this;
			list.Add(node);
			TreeList.ResetRowCount();
			TreeList.NodeCollectionChanged(this, node, NodeChangeTypeEnum.Add);
		}
		public void Remove(TreeListNode node) {
			// A node that is not in the list returns without any notification.
			if(!list.Remove(node)) return;
			TreeList.ResetRowCount();
			TreeList.NodeCollectionChanged(this, node, NodeChangeTypeEnum.Remove);
		}
		/// <summary>
		/// Unlike Remove, this raises no NodeCollectionChanged and tolerates a null TreeList; only
		/// the row count is reset.
		/// </summary>
		public void Clear() {
			list.Clear();
			if(TreeList != null) TreeList.ResetRowCount();
		}
		internal void Sort(IComparer<TreeListNode> comparer) { list.Sort(comparer); }
		public TreeListNode FirstNode { get { return list.Count > 0 ? list[0] : null; } }
		public TreeListNode LastNode { get { return list.Count > 0 ? list[list.Count - 1] : null; } }
	}
	// The row above the data rows where the user types column filters.
	public class TreeListAutoFilterNode : TreeListNode {
		/// <summary>
		/// The node owns a fresh root-level collection that never lists it, so its Level is 0 and
		/// it never appears in the tree's Nodes. Its id is fixed to AutoFilterNodeId.
		/// </summary>
		public TreeListAutoFilterNode(TreeList treeList) : base(TreeList.AutoFilterNodeId, new TreeListNodes(treeList)) { }
		public static bool IsAutoFilterNode(TreeListNode node) { return node is TreeListAutoFilterNode; }
	}
	/// <summary>
	/// The Internal members change the list without raising Changed; the public ones always raise
	/// it.
	/// </summary>
	public class TreeListMultiSelection : IEnumerable {
		readonly TreeList treeList;
		readonly List<TreeListNode> nodes = new List<TreeListNode>();
		public TreeListMultiSelection(TreeList treeList) { this.treeList = treeList; }
		public event EventHandler Changed;
		public int Count { get { return nodes.Count; } }
		public bool Contains(TreeListNode node) { return nodes.Contains(node); }
		public TreeListNode this[int index] { get { return nodes[index]; } }
		public IEnumerator GetEnumerator() { return nodes.GetEnumerator(); }
		bool MultiSelect { get { return treeList.OptionsSelection.MultiSelect; } }
		/// <summary>
		/// Null and already-selected nodes are ignored with no event. With MultiSelect off,
		/// selection {A} plus Add(B) gives {B} and one Changed.
		/// </summary>
		public void Add(TreeListNode node) {
			if(node == null || nodes.Contains(node)) return;
			if(!MultiSelect) nodes.Clear();
			nodes.Add(node);
			OnChanged();
		}
		/// <summary>
		/// Set(null) leaves the selection empty and still raises Changed.
		/// </summary>
		public void Set(TreeListNode node) { InternalSet(node); OnChanged(); }
		public void Clear() { InternalClear(); OnChanged(); }
		internal void InternalSet(TreeListNode node) { nodes.Clear(); if(node != null) nodes.Add(node); }
		internal void InternalClear() { nodes.Clear(); }
		internal void InternalRemove(TreeListNode node) { nodes.Remove(node); }
		void OnChanged() { if(Changed != null) Changed(this, EventArgs.Empty); }
	}
	// Sorts nodes by the sorted columns' values, each in its own order.
	public class NodesComparer : IComparer<TreeListNode> {
		readonly TreeList treeList;
		readonly VisibleColumnsList sortedColumns;
		public NodesComparer(TreeList treeList, VisibleColumnsList sortedColumns) { this.treeList = treeList; this.sortedColumns = sortedColumns; }
		/// <summary>
		/// Columns are tried in sort order until one differs, and Descending negates that result.
		/// For x(A=1, B=2) against y(A=1, B=5) with A ascending and B descending, A ties and B
		/// gives -1, which becomes 1, so x follows y.
		/// </summary>
		public int Compare(TreeListNode x, TreeListNode y) {
			foreach(TreeListColumn column in treeList.SortedColumns) {
				int result = Comparer.Default.Compare(x.GetValue(column), y.GetValue(column));
				if(result != 0) return column.SortOrder == System.Windows.Forms.SortOrder.Descending ? -result : result;
			}
			// Full ties fall back on Id, so nodes with equal values keep a fixed order.
			return Comparer<int>.Default.Compare(x.Id, y.Id);
		}
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes {
	public class NodesIterator : Operations.TreeListNodesIterator {
		public NodesIterator(TreeList treeList) : base(treeList) { }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes.Operations {
	// Walks the visible rows: children of expanded nodes follow them, hidden (filtered) nodes are skipped.
	public class TreeListNodesIterator {
		public TreeListNodesIterator(TreeList treeList) { TreeList = treeList; }
		public TreeList TreeList { get; private set; }
		/// <summary>
		/// A node without a visible row gets index -1 and yields null.
		/// </summary>
		public static TreeListNode GetNextVisible(TreeListNode node) {
			if(node == null || node.TreeList == null) return null;
			int index = node.TreeList.GetVisibleIndexByNode(node);
			return index < 0 ? null : node.TreeList.GetNodeByVisibleIndex(index + 1);
		}
		public static TreeListNode GetPrevVisible(TreeListNode node) {
			if(node == null || node.TreeList == null) return null;
			int index = node.TreeList.GetVisibleIndexByNode(node);
			// The first row (index 0) yields null, which lets MoveFocusedRow detect the top row
			// for Ctrl+Up.
			return index <= 0 ? null : node.TreeList.GetNodeByVisibleIndex(index - 1);
		}
		/// <summary>
		/// Visits every node depth-first, parent before children, whatever their Expanded or
		/// Visible state.
		/// </summary>
		public void DoOperation(Action<TreeListNode> operation) { DoOperation(TreeList.Nodes, operation); }
		static void DoOperation(TreeListNodes nodes, Action<TreeListNode> operation) {
			foreach(TreeListNode node in nodes) {
				operation(node);
				DoOperation(node.Nodes, operation);
			}
		}
	}
}
