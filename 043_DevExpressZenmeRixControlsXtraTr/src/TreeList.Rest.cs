// Missing own logic of the tree list: the rest of the TreeList class (its fields, event keys, factories, focus, rows,
// scrolling, sorting, filtering, data binding, unbound nodes, editing and painting), as the other parts of the class call it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.LookAndFeel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.About;
using DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Data;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Filtering;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Handler;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes.Operations;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Scrolling;
using DevExpress.ZenmeRix.Controls.XtraTreeList.StyleFormatConditions;
using DevExpress.ZenmeRix.Controls.XtraTreeList.ViewInfo;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	public partial class TreeList {
		/// <summary>
		/// Row index that stands for the auto-filter row rather than a data row. IsFilterRow tests
		/// for it, and FocusedRowIndex does not clamp it to the row count.
		/// </summary>
		public const int AutoFilterNodeId = -2;
		const string defKeyFieldName = "ID", defParentFieldName = "ParentID", defImageIndexFieldName = "ImageIndex";
		/// <summary>
		/// Each object is only an identity key into the inherited Events list, and RaiseEvent looks
		/// handlers up by it. Two event accessors that share a key would share their handlers.
		/// </summary>
		static readonly object customDrawNodeIndicator = new object(), customDrawColumnHeader = new object(), customDrawNodePreview = new object(),
			customDrawNodeCell = new object(), customDrawFooter = new object(), customDrawRowFooter = new object(), customDrawNodeIndent = new object(),
			customDrawFooterCell = new object(), customDrawRowFooterCell = new object(), customDrawEmptyArea = new object(), customDrawNodeImages = new object(),
			customDrawNodeCheckBox = new object(), customDrawNodeButton = new object(), customDrawFilterPanel = new object(), treelistMenuItemClick = new object(),
			showTreeListMenu = new object(), onPopupMenuShowing = new object(), leftCoordChanged = new object(), topVisibleNodeIndexChanged = new object(),
			defaultPaintHelperChanged = new object(), cellValueChanging = new object(), cellValueChanged = new object(), showingEditor = new object(),
			nodesReloaded = new object(), startSorting = new object(), endSorting = new object(), layoutUpdated = new object(), layoutUpgrade = new object(),
			beforeLoadLayout = new object(), virtualTreeGetChildNodes = new object(), virtualTreeGetCellValue = new object(), virtualTreeSetCellValue = new object(),
			filterNode = new object(), dragObjectDrop = new object(), dragObjectStart = new object(), dragObjectOver = new object(), customFilterDisplayText = new object(),
			filterEditorCreated = new object(), columnFilterChanged = new object(), showFilterPopupListBox = new object(), showFilterPopupDate = new object(),
			showFilterPopupCheckedListBox = new object(), focusedNodeChanged = new object(), focusedColumnChanged = new object(), beforeExpand = new object(),
			beforeCollapse = new object(), afterExpand = new object(), afterCollapse = new object(), columnChanged = new object(), columnWidthChanged = new object(),
			calcNodeHeight = new object(), getStateImage = new object();
		readonly LicenseHelper licHelper = new LicenseHelper(typeof(TreeList), ProductKind.DXperienceEnterprise);
		TreeListAppearanceCollection appearance;
		UserLookAndFeel lookAndFeel, elementsLookAndFeel;
		TreeListAutoFilterNode autoFilterNode;
		TreeListFilterInfoCollection mruFilters;
		bool activeFilterEnabled, isFocusedNodeDataModified, bestFitVisibleOnly, treeListDisposing, mouseIn;
		Painter.TreeListPainter painter;
		TreeListViewInfo viewInfo;
		TreeListHandler handler;
		TreeListPrinter printer;
		TreeListCustomizationForm customizationForm;
		NavigatableControlHelper navigationHelper;
		ScrollInfo scrollInfo;
		ScrollVisibility horzScrollVisibility, vertScrollVisibility;
		TreeListNodes nodes;
		TreeListColumns columns;
		object dataSource, rootValue, blending, selectImageList, columnsImageList, stateImageList;
		string dataMember, keyFieldName, parentFieldName, imageIndexFieldName, previewFieldName, incrementalText;
		CurrencyManager currencyManager;
		TreeListData data;
		VisibleColumnsList visibleColumns, sortedColumns;
		NodesComparer nodesComparer;
		TreeListNodesIterator nodesIterator;
		TreeListMultiSelection selection;
		ErrorInfoEx errorInfo;
		CloneInfoCollection cloneInfoList;
		int deletingNodeID, lockUpdate, lockScrollUpdate, lockSort, lockListChanged, lockUpdateDataSource, lockUnbound, lockReloadNodes, lockDelete, lockRefresh,
			lockDeserializing, lockExpandCollapse, rowHeight, columnPanelRowHeight, footerPanelHeight, previewLineCount, customizationRowCount, indicatorWidth,
			rowAsFooterCount, dragExpandDelay, horzScrollStep, treeLevelWidth, fixedLineWidth, leftCoord, focusedCellIndex, focusedRowIndex, topVisibleNodeIndex, nextNodeId;
		TreeListColumn pressedColumn, sizedColumn;
		TreeListNode pressedNode, focusedNode, focusedNodeCandidate;
		object currentSetFocus;
		XtraEditors.Controls.BorderStyles borderStyle;
		ShowButtonModeEnum showButtonMode;
		Hashtable autoHeights;
		TreeListOptionsView optionsView;
		TreeListOptionsBehavior optionsBehavior;
		TreeListOptionsPrint optionsPrint;
		TreeListOptionsSelection optionsSelection;
		TreeListOptionsMenu optionsMenu;
		TreeListOptionsLayout optionsLayout;
		TreeListOptionsFilter optionsFilter;
		LineStyle treeLineStyle;
		Rectangle customizationFormBounds;
		TreeListDragNodesMode dragNodesMode;
		StyleFormatConditionCollection formatConditionsCore;
		FilterConditionCollection filterConditionsCore;
		DevExpress.ZenmeRix.Controls.Utils.Gesture.GestureHelper touchHelper;
		Message lastKeyboardMessage;
		TreeListFilterHelper filterHelper;
		/// <summary>
		/// Cache of the rows in display order. Null means stale; VisibleNodes rebuilds it on
		/// demand, and ResetRowCount discards it.
		/// </summary>
		List<TreeListNode> visibleNodes;
		#region factories
		/// <summary>
		/// The factories are virtual so a derived control can supply its own painter, view info,
		/// handler, data layer, iterator or option objects.
		/// </summary>
		protected virtual Painter.TreeListPainter CreatePainterCore() { return new Painter.TreeListPainter(); }
		protected virtual TreeListViewInfo CreateViewInfo() { return new TreeListViewInfo(this); }
		protected virtual TreeListHandler CreateHandler() { return new TreeListHandler(this); }
		protected virtual TreeListPrinter CreatePrinter() { return new TreeListPrinter(this); }
		protected virtual TreeListColumns CreateColumns() { return new TreeListColumns(this); }
		protected virtual TreeListData CreateDataCore() { return new TreeListData(this); }
		protected virtual TreeListNodesIterator CreateNodesIterator() { return new NodesIterator(this); }
		protected virtual TreeListOptionsView CreateOptionsView() { return new TreeListOptionsView(); }
		protected virtual TreeListOptionsBehavior CreateOptionsBehavior() { return new TreeListOptionsBehavior(); }
		protected virtual TreeListOptionsPrint CreateOptionsPrint() { return new TreeListOptionsPrint(); }
		protected virtual TreeListOptionsSelection CreateOptionsSelection() { return new TreeListOptionsSelection(); }
		protected virtual TreeListOptionsMenu CreateOptionsMenu() { return new TreeListOptionsMenu(); }
		protected virtual TreeListOptionsLayout CreateOptionsLayout() { return new TreeListOptionsLayout(); }
		protected virtual TreeListOptionsFilter CreateOptionsFilter() { return new TreeListOptionsFilter(); }
		#endregion
		#region properties
		public TreeListAppearanceCollection Appearance { get { return appearance; } }
		public TreeListNodes Nodes { get { return nodes; } }
		public TreeListColumns Columns { get { return columns; } }
		public TreeListData Data { get { return data; } }
		public TreeListViewInfo ViewInfo { get { return viewInfo; } }
		protected internal TreeListHandler Handler { get { return handler; } }
		public VisibleColumnsList VisibleColumns { get { return visibleColumns; } }
		public VisibleColumnsList SortedColumns { get { return sortedColumns; } private set { sortedColumns = value; } }
		public int SortedColumnCount { get { return sortedColumns.Count; } }
		public StyleFormatConditionCollection FormatConditions { get { return formatConditionsCore; } }
		public FilterConditionCollection FilterConditions { get { return filterConditionsCore; } }
		/// <summary>
		/// Created on first access, so the criteria and the ActiveFilterCriteria getter work even
		/// before any filtering has run.
		/// </summary>
		protected internal TreeListFilterHelper FilterHelper { get { return filterHelper ?? (filterHelper = new TreeListFilterHelper(this)); } }
		/// <summary>
		/// Setting the criteria reapplies filtering to every node at once through FilterNodes,
		/// which may also move the focus.
		/// </summary>
		public CriteriaOperator ActiveFilterCriteria { get { return FilterHelper.Criteria; } set { FilterHelper.Criteria = value; FilterNodes(); } }
		/// <summary>
		/// Changing the flag also reruns FilterNodes.
		/// </summary>
		public bool ActiveFilterEnabled { get { return activeFilterEnabled; } set { activeFilterEnabled = value; FilterNodes(); } }
		/// <summary>
		/// Negative widths are stored as 0; for example, -5 becomes 0 before the layout is
		/// invalidated.
		/// </summary>
		public int TreeLevelWidth { get { return treeLevelWidth; } set { treeLevelWidth = Math.Max(0, value); LayoutChanged(); } }
		public int FixedLineWidth { get { return fixedLineWidth; } }
		public LineStyle TreeLineStyle { get { return treeLineStyle; } set { treeLineStyle = value; LayoutChanged(); } }
		/// <summary>
		/// True while a layout deserialization holds the lockDeserializing counter.
		/// </summary>
		public bool IsLoading { get { return lockDeserializing != 0; } }
		public bool IsLockUpdate { get { return lockUpdate != 0; } }
		public ErrorInfoEx ErrorInfo { get { return errorInfo; } }
		protected object MRUFilterPopup { get; set; }
		protected object FilterPopup { get; set; }
		protected CurrencyManager CurrencyManager { get { return currencyManager; } set { currencyManager = value; } }
		/// <summary>
		/// Each read builds a new accessibility object rather than returning a stored one.
		/// </summary>
		protected AccessibleObject DXAccessible { get { return new TreeListControlAccessible(this); } }
		/// <summary>
		/// Position is the focused node's Id, or -1 when nothing is focused. The setter looks the
		/// node up by Id and writes the focus field directly. It does not scroll, select, close the
		/// editor or raise FocusedNodeChanged, and an unknown Id leaves the focus null.
		/// </summary>
		public int Position { get { return focusedNode == null ? -1 : focusedNode.Id; } set { SetFocusedNodeCore(FindNodeByID(value)); } }
		public TreeListNode FocusedNode {
			get { return focusedNode; }
			set {
				// A node that is not among the current rows (hidden by a filter or under a
				// collapsed parent) is ignored. Null is accepted and maps to row index -1.
				if(value == focusedNode) return;
				int index = GetVisibleIndexByNode(value);
				if(value != null && index < 0) return;
				// The requested node is held in focusedNodeCandidate only while FocusedRowIndex
				// runs. The finally block clears it even if a focus handler throws.
				focusedNodeCandidate = value;
				try { FocusedRowIndex = index; } finally { focusedNodeCandidate = null; }
			}
		}
		/// <summary>
		/// The getter reads VisibleColumns at focusedCellIndex. The setter passes a column's
		/// position in VisibleColumns, and a column missing from the list gives -1.
		/// </summary>
		public TreeListColumn FocusedColumn { get { return VisibleColumns[focusedCellIndex]; } set { FocusedCellIndex = VisibleColumns.IndexOf(value); } }
		public int FocusedCellIndex {
			get { return focusedCellIndex; }
			set {
				// The index is clamped to the range -1 to Count-1; for example, 7 with three
				// visible columns becomes 2. The direction passed on is 1 when moving right or
				// staying, and -1 when moving left.
				if(value >= VisibleColumns.Count) value = VisibleColumns.Count - 1;
				if(value < -1) value = -1;
				InternalSetFocusedCellIndex(value, value >= focusedCellIndex ? 1 : -1);
			}
		}
		// Focusing a row moves the focused node to it, scrolls it into view and tells the listeners.
		public int FocusedRowIndex {
			get { return focusedRowIndex; }
			set {
				// Only data rows are capped at RowCount-1, so with no rows any index becomes -1.
				// The filter row index passes through unchanged.
				if(!IsFilterRow(value)) value = Math.Min(value, RowCount - 1);
				// The exit needs both the same index and the same resolved node. After rows are
				// rebuilt the same index can point at a different node, and that case must still
				// refocus.
				if(value == focusedRowIndex && GetNewFocusedNodeByVisibleIndex(value) == focusedNode) return;
				TreeListNode oldNode = focusedNode;
				// The editor is closed before the focus moves, while focusedNode is still the old
				// node. CloseEditor writes the edited value into that node; doing this later would
				// store it in the newly focused node.
				CloseEditor();
				SetFocusedRowIndexCore(value);
				SetFocusedNodeCore(GetNewFocusedNodeByVisibleIndex(value));
				if(!IsFilterRow(value)) {
					// Scrolls only as far as needed to show the row. With TopVisibleNodeIndex 10
					// and 5 visible rows, row 8 sets the top to 8, row 17 sets it to 13, and row
					// 12 leaves it alone.
					if(value >= 0 && value < TopVisibleNodeIndex) TopVisibleNodeIndex = value;
					else if(value >= TopVisibleNodeIndex + VisibleRowCount) TopVisibleNodeIndex = value - VisibleRowCount + 1;
				}
				// Without multi-select, the selection always follows the focused node.
				if(!OptionsSelection.MultiSelect) Selection.InternalSet(focusedNode);
				// Raised only when the node actually changed, after the scrolling and selection
				// are already updated.
				if(oldNode != focusedNode) RaiseFocusedNodeChanged(oldNode, focusedNode);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Row layout data of the focused node from the view info, or null when nothing is focused.
		/// </summary>
		protected RowInfo FocusedRow { get { return focusedNode == null ? null : viewInfo.RowsInfo[focusedNode]; } }
		/// <summary>
		/// At least 1. With valid view info it counts the rows that fit from the top node.
		/// Otherwise it estimates from the client height, for example 200 / 18 gives 11, and the
		/// inner Math.Max prevents division by zero.
		/// </summary>
		int VisibleRowCount { get { return Math.Max(1, viewInfo.IsValid ? viewInfo.CalcVisibleNodeCount(TopVisibleNode) : ClientSize.Height / Math.Max(1, viewInfo.RowHeight)); } }
		/// <summary>
		/// Counts visible nodes whose ancestors are all expanded, building the cache if needed.
		/// </summary>
		public int RowCount { get { return VisibleNodes.Count; } }
		public int TopVisibleNodeIndex {
			get { return topVisibleNodeIndex; }
			set {
				// The index is clamped to the range 0 to RowCount-1. With no rows the inner Min
				// gives -1 and the outer Max raises it to 0.
				value = Math.Max(0, Math.Min(value, RowCount - 1));
				if(value == topVisibleNodeIndex) return;
				SetTopVisibleNodeIndexCore(value);
				RaiseEvent(topVisibleNodeIndexChanged, EventArgs.Empty);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Null when there are no rows.
		/// </summary>
		public TreeListNode TopVisibleNode { get { return GetNodeByVisibleIndex(topVisibleNodeIndex); } }
		public int LeftCoord {
			get { return leftCoord; }
			set {
				// Only negative values are clamped here; the offset is stored and
				// DoLeftCoordChanged handles the rest.
				value = Math.Max(0, value);
				if(value == leftCoord) return;
				leftCoord = value;
				DoLeftCoordChanged();
			}
		}
		List<TreeListNode> VisibleNodes {
			get {
				if(visibleNodes == null) {
					visibleNodes = new List<TreeListNode>();
					CollectVisible(nodes, visibleNodes);
				}
				return visibleNodes;
			}
		}
		/// <summary>
		/// Depth-first walk in sibling order: each parent comes before its children. A hidden node
		/// is skipped together with its whole subtree, and a collapsed node's children are never
		/// listed.
		/// </summary>
		static void CollectVisible(TreeListNodes nodes, List<TreeListNode> result) {
			foreach(TreeListNode node in nodes) {
				if(!node.Visible) continue;
				result.Add(node);
				if(node.Expanded) CollectVisible(node.Nodes, result);
			}
		}
		#endregion
		#region events and raising
		public event FocusedNodeChangedEventHandler FocusedNodeChanged { add { Events.AddHandler(focusedNodeChanged, value); } remove { Events.RemoveHandler(focusedNodeChanged, value); } }
		public event FocusedColumnChangedEventHandler FocusedColumnChanged { add { Events.AddHandler(focusedColumnChanged, value); } remove { Events.RemoveHandler(focusedColumnChanged, value); } }
		public event BeforeExpandEventHandler BeforeExpand { add { Events.AddHandler(beforeExpand, value); } remove { Events.RemoveHandler(beforeExpand, value); } }
		public event BeforeExpandEventHandler BeforeCollapse { add { Events.AddHandler(beforeCollapse, value); } remove { Events.RemoveHandler(beforeCollapse, value); } }
		public event NodeEventHandler AfterExpand { add { Events.AddHandler(afterExpand, value); } remove { Events.RemoveHandler(afterExpand, value); } }
		public event NodeEventHandler AfterCollapse { add { Events.AddHandler(afterCollapse, value); } remove { Events.RemoveHandler(afterCollapse, value); } }
		public event ColumnChangedEventHandler ColumnChanged { add { Events.AddHandler(columnChanged, value); } remove { Events.RemoveHandler(columnChanged, value); } }
		public event ColumnChangedEventHandler ColumnWidthChanged { add { Events.AddHandler(columnWidthChanged, value); } remove { Events.RemoveHandler(columnWidthChanged, value); } }
		public event CalcNodeHeightEventHandler CalcNodeHeight { add { Events.AddHandler(calcNodeHeight, value); } remove { Events.RemoveHandler(calcNodeHeight, value); } }
		public event GetStateImageEventHandler GetStateImage { add { Events.AddHandler(getStateImage, value); } remove { Events.RemoveHandler(getStateImage, value); } }
		/// <summary>
		/// Calls every handler combined under the key with (this, e), and does nothing when none is
		/// attached. DynamicInvoke goes through reflection, so an exception from a handler arrives
		/// wrapped in a TargetInvocationException.
		/// </summary>
		void RaiseEvent(object key, EventArgs e) {
			Delegate handler = Events[key];
			if(handler != null) handler.DynamicInvoke(this, e);
		}
		protected virtual void RaiseFocusedNodeChanged(TreeListNode oldNode, TreeListNode node) { RaiseEvent(focusedNodeChanged, new FocusedNodeChangedEventArgs(oldNode, node)); }
		/// <summary>
		/// The parameters come as new index then old index, and the event args take the columns in
		/// that same order.
		/// </summary>
		protected virtual void RaiseFocusedColumnChanged(int newIndex, int oldIndex) { RaiseEvent(focusedColumnChanged, new FocusedColumnChangedEventArgs(VisibleColumns[newIndex], VisibleColumns[oldIndex])); }
		/// <summary>
		/// The caller's current allow value seeds CanExpand, handlers may change it, and the final
		/// value is written back. Collapse reuses the same args type, where CanExpand means the
		/// collapse may proceed.
		/// </summary>
		protected virtual void RaiseBeforeExpand(TreeListNode node, ref bool allow) {
			BeforeExpandEventArgs e = new BeforeExpandEventArgs(node, allow);
			RaiseEvent(beforeExpand, e);
			allow = e.CanExpand;
		}
		protected virtual void RaiseBeforeCollapse(TreeListNode node, ref bool allow) {
			BeforeExpandEventArgs e = new BeforeExpandEventArgs(node, allow);
			RaiseEvent(beforeCollapse, e);
			allow = e.CanExpand;
		}
		protected virtual void RaiseAfterExpand(TreeListNode node) { RaiseEvent(afterExpand, new NodeEventArgs(node)); }
		protected virtual void RaiseAfterCollapse(TreeListNode node) { RaiseEvent(afterCollapse, new NodeEventArgs(node)); }
		protected virtual void RaiseColumnChanged(TreeListColumn column) { RaiseEvent(columnChanged, new ColumnChangedEventArgs(column)); }
		protected virtual void RaiseColumnWidthChanged(TreeListColumn column) { RaiseEvent(columnWidthChanged, new ColumnChangedEventArgs(column)); }
		/// <summary>
		/// Handlers may replace the proposed height; the caller uses the NodeHeight read back from
		/// the args.
		/// </summary>
		protected internal virtual int RaiseCalcNodeHeight(TreeListNode node, int height) {
			CalcNodeHeightEventArgs e = new CalcNodeHeightEventArgs(node, height);
			RaiseEvent(calcNodeHeight, e);
			return e.NodeHeight;
		}
		protected virtual void RaiseFilterNodeEvent(FilterNodeEventArgs e) { RaiseEvent(filterNode, e); }
		protected virtual void RaiseLeftCoordChanged() { RaiseEvent(leftCoordChanged, EventArgs.Empty); }
		/// <summary>
		/// Same pattern as expand: the incoming cancel seeds the args, and handlers decide the
		/// value returned through ref.
		/// </summary>
		protected virtual void RaiseShowingEditor(ref bool cancel) {
			CancelEventArgs e = new CancelEventArgs(cancel);
			RaiseEvent(showingEditor, e);
			cancel = e.Cancel;
		}
		#endregion
		#region updating
		public virtual void BeginUpdate() { lockUpdate++; }
		/// <summary>
		/// Calls nest. After two BeginUpdate calls, only the second EndUpdate reaches zero and
		/// recomputes the layout once.
		/// </summary>
		public virtual void EndUpdate() { if(--lockUpdate == 0) LayoutChanged(); }
		public void BeginSort() { lockSort++; }
		/// <summary>
		/// Once the last sort lock is released, the whole tree is sorted recursively in one pass.
		/// </summary>
		public void EndSort() { if(--lockSort == 0) DoSort(Nodes, true); }
		void LockReloadNodes() { lockReloadNodes++; }
		void UnlockReloadNodes() { lockReloadNodes--; }
		/// <summary>
		/// Does nothing while updates are locked. Otherwise it marks the view info stale so the
		/// next paint recalculates it, then resizes both scroll bars from the current rows and
		/// columns.
		/// </summary>
		public virtual void LayoutChanged() {
			if(IsLockUpdate) return;
			viewInfo.IsValid = false;
			UpdateVScrollBar();
			UpdateHScrollBar();
			Invalidate();
		}
		protected void FireChanged() { RaiseEvent(layoutUpdated, EventArgs.Empty); }
		protected void UpdateLayout() { LayoutChanged(); }
		/// <summary>
		/// Unlike LayoutChanged, this ignores the update lock and leaves the scroll bars untouched.
		/// </summary>
		protected void RefreshRowsInfo() { viewInfo.IsValid = false; Invalidate(); }
		/// <summary>
		/// Discards the row cache. Any change to which nodes are visible, or to their order, needs
		/// this before rows are read again, as the sort, filter and column paths do.
		/// </summary>
		internal void ResetRowCount() { visibleNodes = null; }
		void ResetNodesCounters() { ResetRowCount(); }
		/// <summary>
		/// Does nothing until scroll info exists. The maximum is the last row index and a page is
		/// the number of rows that fit. In Auto mode, 30 rows with 11 fitting shows the bar.
		/// </summary>
		void UpdateVScrollBar() {
			if(scrollInfo == null) return;
			scrollInfo.VScroll.Maximum = Math.Max(0, RowCount - 1);
			scrollInfo.VScroll.LargeChange = Math.Max(1, VisibleRowCount);
			scrollInfo.VScroll.Visible = vertScrollVisibility == ScrollVisibility.Always || (vertScrollVisibility == ScrollVisibility.Auto && RowCount > VisibleRowCount);
		}
		/// <summary>
		/// The range is the sum of the visible column widths; for example, 120 + 80 + 200 = 400. In
		/// Auto mode the bar appears when this exceeds the client width, such as 350.
		/// </summary>
		void UpdateHScrollBar() {
			if(scrollInfo == null) return;
			int width = 0;
			foreach(TreeListColumn column in VisibleColumns) width += column.VisibleWidth;
			scrollInfo.HScroll.Maximum = Math.Max(0, width);
			scrollInfo.HScroll.Visible = horzScrollVisibility == ScrollVisibility.Always || (horzScrollVisibility == ScrollVisibility.Auto && width > ClientSize.Width);
		}
		/// <summary>
		/// The element look and feel inherits from the control's own look and feel.
		/// </summary>
		void UpdateElementsLookAndFeel() { elementsLookAndFeel.ParentLookAndFeel = lookAndFeel; }
		void OnAppearanceChanged(object sender, EventArgs e) { LayoutChanged(); }
		void OnLookAndFeel_StyleChanged(object sender, EventArgs e) { LayoutChanged(); }
		void OnErrorInfo_Changed(object sender, EventArgs e) { Invalidate(); }
		void RefreshCustomizationForm() { if(customizationForm != null) customizationForm.RefreshColumns(); }
		/// <summary>
		/// Disposes any open customization form and clears the reference, so later refresh calls
		/// skip it.
		/// </summary>
		void DestroyCustomization() { if(customizationForm != null) customizationForm.Dispose(); customizationForm = null; }
		void DestroyDragArrows() { }
		void CorrectIndentWidth() { }
		#endregion
		#region focus
		/// <summary>
		/// These setters only store values. They raise no events and cause no layout, scrolling or
		/// editor changes.
		/// </summary>
		void SetFocusedNodeCore(TreeListNode node) { focusedNode = node; }
		void SetFocusedRowIndexCore(int index) { focusedRowIndex = index; }
		void SetTopVisibleNodeIndexCore(int index) { topVisibleNodeIndex = index; }
		void SetCurrentSetFocusCore(object value) { currentSetFocus = value; }
		/// <summary>
		/// If the focused node is still a row, only focusedRowIndex is resynced to its new
		/// position, silently. Otherwise focus moves to the first row through FocusedRowIndex,
		/// which raises FocusedNodeChanged. With no rows, a lost focus is left as it is.
		/// </summary>
		void CheckFocusedNode() {
			if(focusedNode != null && GetVisibleIndexByNode(focusedNode) >= 0) { focusedRowIndex = GetVisibleIndexByNode(focusedNode); return; }
			if(RowCount > 0) FocusedRowIndex = 0;
		}
		/// <summary>
		/// Only the target node matters here; oldNode is not consulted.
		/// </summary>
		bool CanFocusNode(TreeListNode oldNode, TreeListNode node) { return node != null && node.Visible; }
		bool IsFilterRow(int rowIndex) { return rowIndex == AutoFilterNodeId; }
		bool IsColumnAllowAutoFilter(TreeListColumn column) { return column != null && column.OptionsColumn.AllowFilter; }
		// The nearest column from index on, in the direction of delta, whose options allow focus.
		int GetNearestCanFocusedColumnIndex(int index, int delta) {
			// A negative index picks column 0 when any column exists, without checking AllowFocus.
			// Otherwise the search runs from index in the direction of delta, then backwards from
			// index-delta. For example, with 4 columns where only column 1 allows focus, index 2
			// and delta 1 scan 2 and 3, then return 1.
			if(index < 0) return VisibleColumns.Count > 0 ? 0 : -1;
			for(int i = index; i >= 0 && i < VisibleColumns.Count; i += delta)
				if(VisibleColumns[i].OptionsColumn.AllowFocus) return i;
			for(int i = index - delta; i >= 0 && i < VisibleColumns.Count; i -= delta)
				if(VisibleColumns[i].OptionsColumn.AllowFocus) return i;
			return -1;
		}
		/// <summary>
		/// Any index outside the row range, including -1 and AutoFilterNodeId, gives null.
		/// </summary>
		public TreeListNode GetNodeByVisibleIndex(int index) { return index >= 0 && index < VisibleNodes.Count ? VisibleNodes[index] : null; }
		/// <summary>
		/// A linear search through the cached rows. It returns -1 for null or for a node that is
		/// not currently a row.
		/// </summary>
		public int GetVisibleIndexByNode(TreeListNode node) { return node == null ? -1 : VisibleNodes.IndexOf(node); }
		/// <summary>
		/// The iterator visits every node, so the search does not stop at the first match. The
		/// first node with the Id wins, and null means none was found.
		/// </summary>
		public TreeListNode FindNodeByID(int id) {
			TreeListNode found = null;
			nodesIterator.DoOperation(n => { if(found == null && n.Id == id) found = n; });
			return found;
		}
		/// <summary>
		/// A synthetic Down or Up key lets these methods take the same path as arrow key presses.
		/// </summary>
		public void MoveNext() { MoveFocusedRow(1, new KeyEventArgs(Keys.Down)); }
		public void MovePrev() { MoveFocusedRow(-1, new KeyEventArgs(Keys.Up)); }
		#endregion
		#region editing
		protected internal void CloseEditor() {
			// Nothing happens while closing is disallowed or no editor is active.
			if(!allowCloseEditor || ContainerHelper.ActiveEditor == null) return;
			BaseEdit editor = ContainerHelper.ActiveEditor;
			// The edited value is committed only when both a node and a column have focus, and it
			// goes through SetNodeValue with its change events. The editor is deactivated in
			// either case.
			if(focusedNode != null && FocusedColumn != null) SetNodeValue(focusedNode, FocusedColumn, editor.EditValue);
			ContainerHelper.DeactivateEditor(false);
		}
		public virtual void ShowEditor() {
			// The last keyboard message is taken and cleared first, so it is used at most once
			// even when the editor is not shown.
			Message key = lastKeyboardMessage;
			lastKeyboardMessage = new Message();
			if(!CanShowEditor) return;
			// The view info is recalculated first so the cell bounds match the current layout. A
			// missing cell opens the editor with empty bounds.
			if(!viewInfo.IsValid) viewInfo.Calc(ClientRectangle);
			CellInfo cell = FocusedRow == null ? null : FocusedRow[FocusedColumn];
			ContainerHelper.ActivateEditor(GetNodeCellRepositoryItem(FocusedColumn), cell == null ? Rectangle.Empty : cell.Bounds, focusedNode.GetValue(FocusedColumn));
			// The character that called for the editor goes into it.
			if(XtraEditors.Senders.BaseSender.RequireShowEditor(ref key)) ActiveEditor.SendKey(key);
		}
		/// <summary>
		/// Order: a changing event, then storing in the data layer, then a changed event, then
		/// repainting the cell. Both events carry the new value.
		/// </summary>
		internal void SetNodeValue(TreeListNode node, TreeListColumn column, object value) {
			RaiseEvent(cellValueChanging, new CellValueChangedEventArgs(column, node, value));
			data.SetValue(node, column.FieldName, value);
			RaiseEvent(cellValueChanged, new CellValueChangedEventArgs(column, node, value));
			RefreshCell(node, column);
		}
		#endregion
		#region sorting and columns
		public void DoSort(TreeListNodes nodes, bool recursive) {
			// Skipped while sorting is locked or no column is sorted. Otherwise startSorting and
			// endSorting bracket the sort, and the row cache is reset because the order changed.
			if(lockSort != 0 || SortedColumnCount == 0) return;
			RaiseEvent(startSorting, EventArgs.Empty);
			SortCore(nodes, recursive);
			ResetRowCount();
			RaiseEvent(endSorting, EventArgs.Empty);
			LayoutChanged();
		}
		/// <summary>
		/// Each sibling list is sorted on its own, so nodes reorder among their siblings but never
		/// change parent.
		/// </summary>
		void SortCore(TreeListNodes nodes, bool recursive) {
			nodes.Sort(nodesComparer);
			if(!recursive) return;
			foreach(TreeListNode node in nodes) SortCore(node.Nodes, true);
		}
		/// <summary>
		/// The column is removed first and then inserted, so index is a position in the list after
		/// removal. Moving A to 2 in [A, B, C] gives [B, C, A]. A negative index only removes the
		/// column from the visible list.
		/// </summary>
		internal void SetColumnVisibleIndex(TreeListColumn column, int index) {
			int old = VisibleColumns.IndexOf(column);
			if(old >= 0) VisibleColumns.RemoveAt(old);
			if(index >= 0) VisibleColumns.Insert(index, column);
			RefreshVisibleColumnsIndexes();
			InternalColumnChanged(column);
		}
		/// <summary>
		/// Only the row cache is reset here.
		/// </summary>
		void RefreshVisibleColumnsIndexes() { ResetRowCount(); }
		#endregion
		#region filtering
		/// <summary>
		/// Every node the iterator visits is filtered, then the rows are rebuilt and focus is
		/// rechecked. A focused node that was filtered out loses focus to the first row before the
		/// layout is refreshed.
		/// </summary>
		public void FilterNodes() {
			nodesIterator.DoOperation(n => DoFilterNode(n));
			ResetRowCount();
			CheckFocusedNode();
			LayoutChanged();
		}
		void ClearFilteringInternal() {
			// Every node is made visible again.
			nodesIterator.DoOperation(n => n.Visible = true);
			ResetRowCount();
			LayoutChanged();
		}
		void ClearAndUpdateFilter() {
			ClearFilteringInternal();
			// Clearing first ensures that nodes hidden by earlier criteria do not stay hidden once
			// the filter is reapplied.
			if(OptionsBehavior.EnableFiltering) FilterNodes();
		}
		#endregion
		#region data and nodes
		void InternalNodeChanged(TreeListNode node, NodeChangeTypeEnum changeType) {
			// Removing the focused node clears the focus field without an event. Other change
			// types are ignored here.
			if(changeType == NodeChangeTypeEnum.Remove && node == focusedNode) SetFocusedNodeCore(null);
		}
		/// <summary>
		/// In bound mode, any change to a service column's field name rebuilds the whole tree from
		/// the data.
		/// </summary>
		void ServiceColumnChanged(ServiceColumnEnum column, string value) { if(!IsUnboundMode) UpdateDataSourceOnChangeDataSource(); }
		// Builds the nodes from the data: a record is a child of the one whose key is its parent value; the root value starts the tree.
		void UpdateDataSourceOnChangeDataSource() {
			// Skipped while the data-source lock is held.
			if(lockUpdateDataSource != 0) return;
			// The update lock turns all node additions and the sort into a single layout pass.
			// EndUpdate is in finally so the lock is released even when loading throws.
			BeginUpdate();
			try {
				ClearInternalSettings();
				nodes.Clear();
				data.SetDataSource(dataSource, dataMember);
				if(!data.IsUnboundMode) {
					data.PopulateColumns();
					// childrenByKey maps a placed record's key value to its node's child
					// collection; keys match by object equality. pending pairs each unplaced
					// record with its parent value.
					Dictionary<object, TreeListNodes> childrenByKey = new Dictionary<object, TreeListNodes>();
					List<KeyValuePair<object, object>> pending = new List<KeyValuePair<object, object>>();
					foreach(object record in data.Records) pending.Add(new KeyValuePair<object, object>(record, data.GetRecordValue(record, ParentFieldName)));
					bool added = true;
					// Passes repeat until one places nothing. Within a pass, a record is placed as
					// soon as its parent is the root or already placed. For [r1 (root), r3 (parent
					// 2), r2 (parent 1)], pass one places r1, skips r3, places r2, and pass two
					// places r3. Records whose parent never appears stay unplaced.
					while(added && pending.Count > 0) {
						added = false;
						for(int i = 0; i < pending.Count; i++) {
							TreeListNodes owner;
							object parent = pending[i].Value;
							if(IsRoot(parent)) owner = nodes;
							else if(parent == null || !childrenByKey.TryGetValue(parent, out owner)) continue;
							TreeListNode node = CreateNode(owner);
							data.AttachRecord(node, pending[i].Key);
							object key = data.GetRecordValue(pending[i].Key, KeyFieldName);
							// The first node with a given key receives that key's children. A null
							// key, or a duplicate key, cannot become a parent.
							if(key != null && !childrenByKey.ContainsKey(key)) childrenByKey[key] = node.Nodes;
							owner.AddCore(node);
							// The decrement makes the loop's increment land on the element that
							// moved into slot i.
							pending.RemoveAt(i--);
							added = true;
						}
					}
				}
				// Sorting runs once, after the whole tree is built. Its layout call is absorbed by
				// the update lock.
				DoSort(nodes, true);
				RaiseEvent(nodesReloaded, EventArgs.Empty);
			} finally {
				EndUpdate();
			}
			// This runs after EndUpdate because the rebuilt tree no longer holds the old focused
			// node. Focus normally moves to the first row, if any rows exist.
			CheckFocusedNode();
		}
		bool IsRoot(object parent) {
			// Null and DBNull are always root. Any other parent value counts as root when
			// FilterCondition.Compare finds it equal to rootValue.
			if(parent == null || parent == DBNull.Value) return true;
			return FilterCondition.Compare(parent, rootValue) == 0;
		}
		/// <summary>
		/// Each call takes the current counter as the node's Id and then advances it.
		/// </summary>
		TreeListNode CreateNode(TreeListNodes owner) { return new TreeListNode(nextNodeId++, owner); }
		// An unbound node: its values go to the columns in order.
		public TreeListNode AppendNode(object nodeData, TreeListNode parentNode) {
			// A null parent means a top-level node.
			TreeListNodes owner = parentNode == null ? nodes : parentNode.Nodes;
			TreeListNode node = CreateNode(owner);
			// Only an object[] is spread into the columns, in column order. Surplus values are
			// dropped (3 values and 2 columns set 2 fields), and missing ones leave columns unset.
			// Values are stored before the node joins its owner.
			object[] values = nodeData as object[];
			if(values != null)
				for(int i = 0; i < values.Length && i < columns.Count; i++) data.SetValue(node, columns[i].FieldName, values[i]);
			owner.AddCore(node);
			// Only the new node's sibling list is re-sorted, not the whole tree. This is skipped
			// while the unbound lock is held.
			if(lockUnbound == 0) DoSort(owner, false);
			return node;
		}
		#endregion
		#region interfaces and painting
		DevExpress.ZenmeRix.Controls.Utils.ToolTipControlInfo DevExpress.ZenmeRix.Controls.Utils.IToolTipControlClient.GetObjectInfo(Point point) {
			TreeListHitInfo hit = CalcHitInfo(point);
			// The tooltip shows the cell value as a string. A point outside any cell gives no
			// tooltip.
			return hit.Node == null || hit.Column == null ? null : new DevExpress.ZenmeRix.Controls.Utils.ToolTipControlInfo(hit.Node, Convert.ToString(hit.Node.GetValue(hit.Column)));
		}
		bool DevExpress.ZenmeRix.Controls.Utils.IToolTipControlClient.ShowToolTips { get { return true; } }
		bool ISupportXtraAnimation.CanAnimate { get { return false; } }
		Control ISupportXtraAnimation.OwnerControl { get { return this; } }
		object IServiceProvider.GetService(Type serviceType) { return GetService(serviceType); }
		/// <summary>
		/// A resize makes the stored layout stale.
		/// </summary>
		protected override void OnResize(EventArgs e) { base.OnResize(e); LayoutChanged(); }
		protected override void OnPaint(PaintEventArgs e) {
			// The view info is recalculated on demand here, so LayoutChanged only needs to
			// invalidate it.
			if(!viewInfo.IsValid) viewInfo.Calc(ClientRectangle);
			e.Graphics.Clear(BackColor);
			foreach(ColumnInfo column in viewInfo.ColumnsInfo) {
				e.Graphics.FillRectangle(SystemBrushes.Control, column.Bounds);
				e.Graphics.DrawRectangle(SystemPens.ControlDark, column.Bounds);
				appearance.HeaderPanel.DrawString(e.Graphics, column.Column.Caption, column.Bounds);
			}
			// A row's state image stands left of its cells; a cell a CustomDrawNodeCell handler drew is not drawn again.
			foreach(RowInfo row in viewInfo.RowsInfo) {
				bool focused = row.Node == focusedNode;
				// Only the data part of the focused row is highlighted.
				if(focused) e.Graphics.FillRectangle(SystemBrushes.Highlight, row.DataBounds);
				GetStateImageEventArgs state = new GetStateImageEventArgs(row.Node);
				RaiseEvent(getStateImage, state);
				// A handler supplies the image index. The image is drawn in the space just left of
				// the row's data bounds, and only when the list returns an image for that index.
				Image image = ImageCollectionBase.GetImageListImage(stateImageList, state.NodeImageIndex);
				if(image != null) e.Graphics.DrawImage(image, row.DataBounds.X - image.Width, row.Bounds.Y, image.Width, image.Height);
				foreach(CellInfo cell in row.Cells) {
					// The args carry the focused or normal row appearance according to focus.
					// Setting Handled suppresses the default text drawing.
					CustomDrawNodeCellEventArgs args = new CustomDrawNodeCellEventArgs(e.Graphics, cell.Bounds, focused ? appearance.FocusedRow : appearance.Row, row.Node, focused);
					RaiseEvent(customDrawNodeCell, args);
					if(!args.Handled) appearance.Row.DrawString(e.Graphics, Convert.ToString(cell.Value), cell.Bounds);
				}
			}
		}
		/// <summary>
		/// Up and Down are claimed as input keys so they reach OnKeyDown instead of being used by
		/// the form for focus navigation.
		/// </summary>
		protected override bool IsInputKey(Keys keyData) { return keyData == Keys.Up || keyData == Keys.Down || base.IsInputKey(keyData); }
		protected override void OnKeyDown(KeyEventArgs e) {
			base.OnKeyDown(e);
			if(e.KeyCode == Keys.Down) MoveFocusedRow(1, e);
			else if(e.KeyCode == Keys.Up) MoveFocusedRow(-1, e);
			else if(e.KeyCode == Keys.Right && focusedNode != null && focusedNode.HasChildren) focusedNode.Expanded = true;
			else if(e.KeyCode == Keys.Left && focusedNode != null && focusedNode.Expanded) focusedNode.Expanded = false;
		}
		protected override void OnMouseDown(MouseEventArgs e) {
			base.OnMouseDown(e);
			TreeListHitInfo hit = CalcHitInfo(e.Location);
			// The node is focused before the column, and each only when the hit found one. A click
			// on empty space changes nothing.
			if(hit.Node != null) FocusedNode = hit.Node;
			if(hit.Column != null) FocusedColumn = hit.Column;
		}
		#endregion
	}
}
