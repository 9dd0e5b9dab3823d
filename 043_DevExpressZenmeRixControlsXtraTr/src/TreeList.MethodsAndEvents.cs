/*
 * Partial TreeList code that moves cell and row focus, scrolls horizontally to reveal a column,
 * keeps sort-column bookkeeping, repaints regions and reacts to option, node and column collection
 * changes. A cell focus change goes through InternalSetFocusedCellIndex, which closes the editor
 * and calls MakeColumnVisible to adjust LeftCoord. It then either rebuilds all rows info or
 * repaints only the focused row. SortedColumns is the source of sort order: each change edits that
 * list, copies list positions into every column through UpdateColumnsSortIndices and then resorts
 * the whole tree with DoSort. focusedNodeCandidate is set by MoveFocusedRow only while it assigns
 * FocusedRowIndex, and GetNewFocusedNodeByVisibleIndex reads it.
 */
#region Using Directives

using System;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Collections;
using System.ComponentModel;

using DevExpress.ZenmeRix.Controls.XtraTreeList.Handler;

using DevExpress.ZenmeRix.Controls.XtraTreeList.Blending;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes.Operations;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Printing;
using DevExpress.ZenmeRix.Controls.XtraTreeList.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Menu;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Data;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Localization;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Frames;

using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.Utils.Drawing.Animation;
using DevExpress.ZenmeRix.Controls.Utils.Commands;
using DevExpress.ZenmeRix.Controls.Utils.Design;
using DevExpress.ZenmeRix.Controls.Utils.Menu;
using DevExpress.ZenmeRix.Controls.Utils.Serializing;
using DevExpress.ZenmeRix.Controls.Utils.Extensions;

using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Design;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Filtering;
using DevExpress.ZenmeRix.Controls.XtraEditors.Container;

using DevExpress.ZenmeRix.Controls.LookAndFeel;
using DevExpress.ZenmeRix.Controls.ViewInfo;
using DevExpress.ZenmeRix.Controls.Painter;
using DevExpress.ZenmeRix.Controls.Accessibility;

using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.Data.Filtering.Helpers;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Implementation;
using DevExpress.ZenmeRix.Controls.XtraPrinting;
#endregion Using Directives
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	#region TreeList
	public partial class TreeList : EditorContainer, IPrintable, IXtraSerializableLayout, INavigatableControl, 
		IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel, 
		IDXManagerPopupMenu, IAccessibleGrid, ISupportXtraAnimation, IEvaluatorDataAccess, IXtraSerializableLayoutEx {
		#region private methods
 
		/// <summary>
		/// Closes the active editor, then snaps the requested index to the nearest focusable column
		/// in the direction of delta. The index is always stored, but scrolling, repainting and the
		/// FocusedColumnChanged event (new index, old index) happen only when it actually changed.
		/// </summary>
		private void InternalSetFocusedCellIndex(int newFocusedCellIndex, int delta) { 
			CloseEditor();
			int oldIndex = this.focusedCellIndex; 
			newFocusedCellIndex = GetNearestCanFocusedColumnIndex(newFocusedCellIndex, delta);
			this.focusedCellIndex = newFocusedCellIndex;
			if(oldIndex != newFocusedCellIndex) {
				TreeListColumn column = VisibleColumns[newFocusedCellIndex];
				if(column != null) {
					// A scroll (MakeColumnVisible returned true) or stale view info needs the
					// whole rows info rebuilt; otherwise only the focused row's cell info is
					// switched and its data bounds repainted.
					bool valid = MakeColumnVisible(column) || !ViewInfo.IsValid;
					if(valid) {
						RefreshRowsInfo();
					} else {
						this.viewInfo.ChangeFocusedCell(FocusedRow, newFocusedCellIndex, oldIndex);
						this.ViewInfo.PaintAnimatedItems = false;
						InvalidateFocusedRowCells();
					}
				}
				RaiseFocusedColumnChanged(newFocusedCellIndex, oldIndex);
			}
		}
		/// <summary>
		/// Sets LeftCoord so the column lies inside the scrollable area and returns true only when
		/// LeftCoord was assigned. A null column or a fixed column returns false, because fixed
		/// columns do not scroll.
		/// </summary>
		private bool MakeColumnVisible(TreeListColumn column) {			
			if(column == null) return false;			
			if(column.Fixed != FixedStyle.None) return false;
			int coord, cwidth = 0, vwidth;
			coord = ViewInfo.GetColumnLeftCoord(column);
			int startPos = 0;
			// With left-fixed columns the scrollable area starts at the right edge of the fixed
			// band less the indicator width, and coord is moved into that area's space with
			// FixedLineWidth added back.
			if(ViewInfo.HasFixedLeft) {
				startPos = ViewInfo.ViewRects.FixedLeft.Right - ViewInfo.ViewRects.IndicatorWidth;
				coord -= startPos - FixedLineWidth;
			}
			else startPos = ViewInfo.ViewRects.Rows.Left;
			// vwidth is the width of the scrollable area and cwidth the column's right edge, both
			// measured in the same coordinates as LeftCoord.
			vwidth = ViewInfo.ViewRects.Rows.Right - startPos - ViewInfo.ViewRects.IndicatorWidth;
			cwidth = coord + column.VisibleWidth;
			// First visible column wider than the view, with no left-fixed band: LeftCoord is
			// chosen from the focused node's data left edge, with minIndicatorPos capped at 40.
			// Example: vwidth 300 and data left 280 give nodeCellLeft 20, so LeftCoord becomes 40;
			// data left 320 gives -20, so LeftCoord becomes 60.
			if (column.VisibleIndex == 0 && FocusedNode != null && !ViewInfo.HasFixedLeft && cwidth > vwidth) {
				int minIndicatorPos = Math.Min(40, vwidth - startPos);
				int nodeCellLeft = vwidth - ViewInfo.GetDataBoundsLeftLocation(FocusedNode);
				if (nodeCellLeft < minIndicatorPos) {
					LeftCoord = (nodeCellLeft > 0 ? minIndicatorPos : minIndicatorPos - nodeCellLeft);
					return true;
				}
			}
			// Column starts left of the current scroll position: its left edge is aligned with the
			// view's left edge.
			if(coord < LeftCoord) {
				LeftCoord = coord;
				return true;
			}
			// Right-fixed columns shrink the visible width so that it ends at the fixed-right
			// band's left edge, less the fixed line and the indicator.
			if(ViewInfo.HasFixedRight) vwidth = ViewInfo.ViewRects.FixedRight.Left - FixedLineWidth - ViewInfo.ViewRects.IndicatorWidth - startPos;
			// Column ends past the view's right edge. If it is at least as wide as the view, its
			// left edge is aligned; otherwise its right edge is. Example: coord 500, width 100,
			// vwidth 300 gives LeftCoord 300, so the column ends at 600, the view's right edge.
			if(cwidth > LeftCoord + vwidth) {
				if(cwidth - coord >= vwidth) {
					LeftCoord = coord;
				}
				else {
					LeftCoord = coord - vwidth + column.VisibleWidth;
				}
				return true;
			}
			return false;
		}
		internal void SetFocusedNodeCandidate(TreeListNode node) {
			focusedNodeCandidate = node;
		}
		/// <summary>
		/// For delta 1 or -1 the next or previous visible node is stored as the candidate, so the
		/// FocusedRowIndex assignment can resolve to it instead of looking it up by index. Other
		/// deltas use no candidate. e must be non-null when delta is -1 and no previous visible
		/// node exists.
		/// </summary>
		internal void MoveFocusedRow(int delta, KeyEventArgs e) {
			if(delta == 1) {
				focusedNodeCandidate = TreeListNodesIterator.GetNextVisible(FocusedNode);
			}
			else if(delta == -1) {
				// Moving up from the auto filter row does nothing.
				if(TreeListAutoFilterNode.IsAutoFilterNode(FocusedNode)) return;
				focusedNodeCandidate = TreeListNodesIterator.GetPrevVisible(FocusedNode);
				// Ctrl+Up on the first visible row focuses the auto filter row when it is shown.
				if(focusedNodeCandidate == null && e.Control && OptionsView.ShowAutoFilterRow && GetVisibleIndexByNode(FocusedNode) == 0) {
					FocusedRowIndex = AutoFilterNodeId;
					return;
				}
			}
			// The index is clamped at 0. The finally block clears the candidate even if the
			// assignment throws, so a stale node never answers a later lookup.
			try {
				FocusedRowIndex = Math.Max(0, FocusedRowIndex + delta);
			}
			finally {
				focusedNodeCandidate = null;
			}
		}
		/// <summary>
		/// Resolution order: the auto filter row's node for the filter row index, then the pending
		/// candidate, then a lookup by visible index.
		/// </summary>
		private TreeListNode GetNewFocusedNodeByVisibleIndex(int newFocusedRowIndex) {
			if(IsFilterRow(newFocusedRowIndex) && viewInfo.AutoFilterRowInfo != null) return viewInfo.AutoFilterRowInfo.Node;
			if(focusedNodeCandidate != null) return focusedNodeCandidate;
			return GetNodeByVisibleIndex(newFocusedRowIndex);
		}
		void ClearInternalSettings() {
			ClearInternalSettings(true);
		}
		/// <summary>
		/// Resets scroll, focused cell, node counters, footer rows, selection, focused node and
		/// auto heights, and deactivates the editor without keeping its value. With
		/// resetFocusCoords false, the top visible node index, focused row index and current focus
		/// setting are kept; the parameterless overload resets them too.
		/// </summary>
		void ClearInternalSettings(bool resetFocusCoords) {
			this.leftCoord = 0;
			this.focusedCellIndex = -1;
			ResetNodesCounters();
			this.rowAsFooterCount = 0;
			if(resetFocusCoords) {
				SetTopVisibleNodeIndexCore(0);
				SetFocusedRowIndexCore(-1);				
				SetCurrentSetFocusCore(null);
			}
			Selection.Clear();
			this.ViewInfo.SummaryFooterInfo.NeedsRecalcAll = true;
			this.ViewInfo.IsValid = false;
			this.isFocusedNodeDataModified = false;
			SetFocusedNodeCore(null);
			ClearAutoHeights();
			ContainerHelper.DeactivateEditor(false);
		}
		/// <summary>
		/// Does nothing when no column is sorted. Passing a null column with the clear flag empties
		/// SortedColumns, resets every column's sort state and resorts, all inside one update
		/// batch.
		/// </summary>
		public void ClearSorting() {
			if(this.SortedColumnCount == 0) return;
			BeginUpdate();
			try {
				RecalcSortColumns(null, true);
			}
			finally { EndUpdate(); }
		}
		/// <summary>
		/// Rebuilds SortedColumns from the columns' own state in ColumnSortIndexComparer order. A
		/// column counts as sorted if it has a sort index or a sort order; one with an index but no
		/// order gets Ascending. Indices are renumbered from 0, so two sorted columns end up at 0
		/// and 1 whatever their earlier values were.
		/// </summary>
		internal void RefreshSortColumns() {
			ArrayList al = new ArrayList();
			al.AddRange(this.Columns);
			al.Sort(new ColumnSortIndexComparer());
			SortedColumns.Clear();
			foreach(TreeListColumn column in al) {
				if(column.SortIndex > -1 || column.SortOrder != System.Windows.Forms.SortOrder.None) {
					SortedColumns.Add(column);
					column.sortIndex = SortedColumns.IndexOf(column);
					column.sortOrder = column.SortOrder == System.Windows.Forms.SortOrder.None ? System.Windows.Forms.SortOrder.Ascending : column.SortOrder;
				}
			}				
		}
		/// <summary>
		/// Applies one column's current SortOrder: a newly sorted column is appended, a column now
		/// set to None is removed, and a column already in the list keeps its position. Indices are
		/// then resynced and the whole tree is resorted.
		/// </summary>
		internal void RecalcSortColumns(TreeListColumn column, bool clearSortedColumns) {
			if(clearSortedColumns) SortedColumns.Clear();
			if(column != null) {
				int index = SortedColumns.IndexOf(column);
				if(index < 0) {
					if(column.SortOrder!=System.Windows.Forms.SortOrder.None) SortedColumns.Add(column);
				}
				else 
					if(column.SortOrder==System.Windows.Forms.SortOrder.None) SortedColumns.RemoveAt(index);
			}
            UpdateColumnsSortIndices();
			DoSort(Nodes, true);
		}
		/// <summary>
		/// newIndex is clamped to the range -1..SortedColumnCount. -1 removes the column and clears
		/// its order, an unsorted column is inserted with Ascending, and a sorted column is moved.
		/// Example: A,B,C with A moved to 2 gives B,C after removal and B,C,A after insertion.
		/// </summary>
		internal void SetSortedColumnIndex(TreeListColumn column, int newIndex) {
			if(newIndex < 0) newIndex = -1;
			if(newIndex > SortedColumnCount) newIndex = SortedColumnCount;
			int oldIndex = column.SortIndex;
			if(oldIndex == newIndex) return;
			if(newIndex == -1) {
				SortedColumns.RemoveAt(oldIndex);
				column.sortOrder = SortOrder.None;
			}
			else {
				if(oldIndex == -1) {
					SortedColumns.Insert(newIndex, column);
					column.sortOrder = SortOrder.Ascending;
				}
				else {
					SortedColumns.RemoveAt(oldIndex);
					// After the removal the list is one shorter, so an index past its end is
					// pulled back by one.
					if(newIndex > SortedColumnCount)
						newIndex--;
					SortedColumns.Insert(newIndex, column);
				}
			}
			UpdateColumnsSortIndices();
			DoSort(Nodes, true);
		}
		/// <summary>
		/// Every column missing from SortedColumns gets order None and index -1; sorted columns get
		/// their list position while keeping their order.
		/// </summary>
		private void UpdateColumnsSortIndices() {
            foreach (TreeListColumn column in Columns) {
                if (SortedColumns.IndexOf(column) < 0) {
                    column.sortOrder = SortOrder.None;
                    column.sortIndex = -1;
                }
                else {
                    column.sortIndex = SortedColumns.IndexOf(column);
                }
            }			
		}
 		[Obsolete("You should use the 'CalcHitInfo' method instead of 'GetHitInfo'"), EditorBrowsable(EditorBrowsableState.Never)]
		public TreeListHitInfo GetHitInfo(Point pt) { return CalcHitInfo(pt); }
		/// <summary>
		/// Hit testing is done by Handler; GetHitInfo returns the same result.
		/// </summary>
		public TreeListHitInfo CalcHitInfo(Point pt) {
            TreeListHitTest hitTest = Handler.GetHitTest(pt);
            return new TreeListHitInfo(hitTest);
		}
		#endregion
		internal bool IsComponentSelected(object component) {
			return Handler.IsComponentSelected(component);
		}
		void ClearAutoHeights() {
			ClearAutoHeights(false);
		}
		/// <summary>
		/// With checkOddEven true, the auto height cache is cleared only when even or odd row
		/// appearance is enabled; otherwise it is always cleared.
		/// </summary>
		void ClearAutoHeights(bool checkOddEven) {
			bool needClear = checkOddEven ? OptionsView.EnableAppearanceEvenRow || OptionsView.EnableAppearanceOddRow : true;
			if(needClear) 
				this.autoHeights.Clear();
		}
		/// <summary>
		/// Needs the column editor's view info to support incremental search, plus both the
		/// tree-wide option and the column's own flag.
		/// </summary>
		protected internal virtual bool CanIncrementalSearch(TreeListColumn column) {
			BaseEditViewInfo vi = CreateColumnEditViewInfo(column);
			if(!vi.IsSupportIncrementalSearch) return false;
			return OptionsBehavior.AllowIncrementalSearch && column.AllowIncrementalSearch;
		}
        /// <summary>
        /// Returns null when GetNodeCellRepositoryItem finds no editor.
        /// </summary>
        protected internal virtual BaseEditViewInfo CreateColumnEditViewInfo(TreeListColumn column) {
			RepositoryItem item = GetNodeCellRepositoryItem(column);
			if(item != null) {
                BaseEditViewInfo info = item.CreateViewInfo();
				return info;
			}
			return null;
		}
		/// <summary>
		/// Editor lookup: the column's ColumnEdit first, then the default repository item for the
		/// column's type. A null column yields null.
		/// </summary>
		protected internal virtual RepositoryItem GetNodeCellRepositoryItem(TreeListColumn column) {
			if(column == null) return null;
			RepositoryItem res = column.ColumnEdit;
			if(res == null) res = GetColumnDefaultRepositoryItem(column); 
			return res;
		}
		/// <summary>
		/// A null column asks the default repository for the string editor.
		/// </summary>
		protected internal virtual RepositoryItem GetColumnDefaultRepositoryItem(TreeListColumn column) {
			return ContainerHelper.DefaultRepository.GetRepositoryItem(column == null ? typeof(string) : column.ColumnType);
		}
		/// <summary>
		/// Repaints the strip where the drag image is drawn: right of the indicator, as wide as the
		/// drag image and as tall as the rows area.
		/// </summary>
		internal void InvalidateDragArrow() {
			this.ViewInfo.PaintAnimatedItems = false;
			this.Invalidate(new Rectangle(viewInfo.ViewRects.Rows.Left + viewInfo.ViewRects.IndicatorWidth, viewInfo.ViewRects.Rows.Top, Painter.NodeDragImages.ImageSize.Width, viewInfo.ViewRects.Rows.Height));
		}
		/// <summary>
		/// Each Invalidate method below turns off animated item painting and repaints only the
		/// affected rectangle. Header, node and cell lookups do nothing when the item has no info
		/// in the current view.
		/// </summary>
		protected void InvalidateFocusedRowCells() {
			if(FocusedRow != null) {
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(FocusedRow.DataBounds);
			}
		}
		public virtual void InvalidateColumnPanel() {
			if(OptionsView.ShowColumns) {
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(viewInfo.ViewRects.ColumnPanel);
			}
		}
		public virtual void InvalidateColumnHeader(TreeListColumn column) {
			ColumnInfo colInfo = viewInfo.ColumnsInfo[column] as ColumnInfo;
			if(colInfo != null) {
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(colInfo.Bounds);
			}
		}
		public virtual void InvalidateNodes() {
			this.ViewInfo.PaintAnimatedItems = false;
			this.Invalidate(viewInfo.ViewRects.Rows);
		}
		public virtual void InvalidateNode(TreeListNode node) {
			RowInfo ri = viewInfo.RowsInfo[node] as RowInfo;
			if(ri != null) {
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(ri.Bounds);
			}
		}
		/// <summary>
		/// For the cell being edited, the editor control is refreshed instead of the cell area.
		/// </summary>
		public virtual void InvalidateCell(TreeListNode node, TreeListColumn column) {
			if(node == FocusedNode && column == FocusedColumn && ActiveEditor != null) {
				((Control)ActiveEditor).Refresh();
				return;
			}
			RowInfo ri = viewInfo.RowsInfo[node] as RowInfo;
			if(ri == null) return;
			CellInfo ci = ri[column];
			if(ci != null) {
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(ci.Bounds);
			}
		}
		/// <summary>
		/// Unlike InvalidateCell, this recomputes the cell's info before repainting. Nothing
		/// happens while view info is invalid.
		/// </summary>
		public virtual void RefreshCell(TreeListNode node, TreeListColumn column) {
			if(node == FocusedNode && column == FocusedColumn && ActiveEditor != null) {
				((Control)ActiveEditor).Refresh();
				return;
			}
			if(!ViewInfo.IsValid) return;
			RowInfo ri = viewInfo.RowsInfo[node] as RowInfo;
			if(ri == null) return;
			CellInfo ci = ri[column];
			if(ci != null) {
				ViewInfo.UpdateCellInfo(ci, node);
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(ci.Bounds);
			}
		}
		/// <summary>
		/// Recomputes the row's info before repainting; skipped while view info is invalid or the
		/// node has no row info.
		/// </summary>
		public virtual void RefreshNode(TreeListNode node) {
			if(!ViewInfo.IsValid) return;
			RowInfo ri = viewInfo.RowsInfo[node] as RowInfo;
			if(ri != null) {
				ViewInfo.UpdateRowInfo(ri);
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(ri.Bounds);
			}
		}
		public virtual void InvalidateSummaryFooterPanel() {
			if(OptionsView.ShowSummaryFooter) {
				this.ViewInfo.PaintAnimatedItems = false;
				this.Invalidate(viewInfo.ViewRects.Footer);
			}
		}
		/// <summary>
		/// Must be paired with EndUnboundLoad; each call raises the lockUnbound count and holds
		/// sorting and node reloading.
		/// </summary>
		public virtual void BeginUnboundLoad() {
			BeginSort();
			LockReloadNodes();
			lockUnbound++;
		}
		/// <summary>
		/// Undoes BeginUnboundLoad in reverse order and then checks the focused node against the
		/// changed node set.
		/// </summary>
		public virtual void EndUnboundLoad() {
			lockUnbound--;
			CorrectIndentWidth();
			UnlockReloadNodes();
			EndSort();
			CheckFocusedNode();
		}
		#region events handling
		/// <summary>
		/// The scroll bar position becomes LeftCoord. If the change is refused with a
		/// HideException, the scroll bar is resynced to the unchanged state instead.
		/// </summary>
		void OnHScroll(object sender, EventArgs e) {
			try {
				ContainerHelper.BeginAllowHideException();
				LeftCoord = scrollInfo.HScrollPos;
			} catch(HideException) {
				UpdateHScrollBar();
			} finally {
				ContainerHelper.EndAllowHideException();
			}
		}
		/// <summary>
		/// Same pattern for vertical scrolling, driving TopVisibleNodeIndex.
		/// </summary>
		void OnVScroll(object sender, EventArgs e) {
			try {
				ContainerHelper.BeginAllowHideException();
				TopVisibleNodeIndex = scrollInfo.VScrollPos;
			} catch(HideException) {
				UpdateVScrollBar();
			} finally {
				ContainerHelper.EndAllowHideException();
			}
		}
		/// <summary>
		/// The editor is closed even during a locked update. While locked, footer recalculation,
		/// repaint and the LeftCoordChanged event are skipped.
		/// </summary>
		protected void DoLeftCoordChanged() {
			CloseEditor();
			if(IsLockUpdate) return;
			viewInfo.SummaryFooterInfo.NeedsRecalcAll = true;
			viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
			Refresh();
			RaiseLeftCoordChanged();
		}
		/// <summary>
		/// Raises BeforeExpand or BeforeCollapse; any handler can set allow to false to cancel the
		/// change.
		/// </summary>
		protected internal virtual bool OnBeforeChangeExpanded(TreeListNode node, bool newVal) {
			bool allow = true;
			if(newVal) RaiseBeforeExpand(node, ref allow);
			else RaiseBeforeCollapse(node, ref allow);
			return allow;
		}
		/// <summary>
		/// After an expand, HasChildren is set from the actual child count. After a collapse that
		/// hid the focused node, focus and selection move to the collapsed node if CanFocusNode
		/// allows; otherwise focus and selection are cleared. FocusedNodeChanged is raised only
		/// when something changed.
		/// </summary>
		protected internal virtual void OnAfterChangeExpanded(TreeListNode node, int prevIndex) {
			TreeListNode oldFocusedNode = FocusedNode;
			bool changed = OnChangeNodeState(prevIndex, node.Expanded);
			if(node.Expanded) {
				RaiseAfterExpand(node);
				node.HasChildren = node.Nodes.Count > 0;
				return;
			}
			RaiseAfterCollapse(node);
			if(oldFocusedNode == null) return;
			if(oldFocusedNode.HasAsParent(node)) {
				if(CanFocusNode(oldFocusedNode, node)) {
					Position = node.Id;
					FocusedNode = node;
					if(oldFocusedNode != FocusedNode) {
						Selection.InternalRemove(oldFocusedNode);
						Selection.Add(FocusedNode);
					}
				} else {
					SetFocusedNodeCore(null);
					SetFocusedRowIndexCore(-1);
					Selection.InternalClear();
					RefreshRowsInfo();
					changed = true;
				}
				if(changed) RaiseFocusedNodeChanged(oldFocusedNode, focusedNode);
			}
		}
		/// <summary>
		/// An index of -1 only recounts rows. delta is the old row count minus the new one, so it
		/// is negative after an expand. Example: expanding row 3 with 4 children turns 10 rows into
		/// 14, so delta is -4 and a focused row 7 becomes 11.
		/// </summary>
		bool OnChangeNodeState(int absoluteIndex, bool expand) {
			if(absoluteIndex == -1) {
				ResetRowCount();
				return false;
			}
			int oldValue = RowCount;
			ResetRowCount();
			bool changed = false;
			int delta = oldValue - RowCount;
			BeginUpdate();
			try {
				CloseEditor();
                if (expand) {
                    if (FocusedRowIndex > absoluteIndex)
                        SetFocusedRowIndexCore(focusedRowIndex - delta);
                }
                else {
                    // Collapsing the focused row itself changes nothing; EndUpdate still runs in
                    // finally.
                    if (FocusedRowIndex == absoluteIndex) return changed;
                    if (FocusedRowIndex > absoluteIndex) {
                        // Focus inside the collapsed subtree lands on the collapsed row. Example:
                        // collapsing row 3 removes 4 rows, so focused row 5 gives max(3, 1) = 3
                        // and focused row 9 gives 5.
                        SetFocusedRowIndexCore(Math.Max(absoluteIndex, FocusedRowIndex - delta));
                        SetFocusedNodeCore(GetNodeByVisibleIndex(focusedRowIndex));
                        // The top index is pulled back when it is at or past RowCount minus the
                        // number of nodes that fit from the top node.
                        if (this.RowCount - ViewInfo.CalcVisibleNodeCount(TopVisibleNode) <= TopVisibleNodeIndex)
                            TopVisibleNodeIndex -= delta;
                        changed = true;
                        if (!OptionsSelection.MultiSelect) Selection.InternalSet(this.focusedNode);
                    }
                    else if (TopVisibleNodeIndex > 0) {
                        delta = RowCount - ViewInfo.CalcVisibleNodeCount(TopVisibleNode);
                        if (delta <= TopVisibleNodeIndex) TopVisibleNodeIndex = delta;
                    }
                }
			}
			finally {
				EndUpdate();
			}
			return changed;
		}
		/// <summary>
		/// RC.NeedsRestore is set for every option. The footer flag is assigned, not combined, so
		/// any option other than the three listed sets it to false.
		/// </summary>
		protected virtual void OnOptionsViewChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "ShowIndicator") {
				viewInfo.CalcIndicatorWidth();
			}
			viewInfo.RC.NeedsRestore = true;
			this.ViewInfo.SummaryFooterInfo.NeedsRecalcRects = e.Name == "ShowSummaryFooter" || e.Name == "AutoWidth" || e.Name == "ShowIndicator";
			if(e.Name == "EnableAppearanceEvenRow" || e.Name == "EnableAppearanceOddRow") 
				ClearAutoHeights();
			LayoutChanged();
		}
		/// <summary>
		/// A FilterMode change clears and reapplies the filter; the listed filter UI options need a
		/// relayout.
		/// </summary>
		protected virtual void OnOptionsFilterChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "FilterMode") ClearAndUpdateFilter();
			if(e.Name == "AllowColumnMRUFilterList" || e.Name == "AllowMRUFilterList" || e.Name == "AllowColumnMRUFilterList" || e.Name == "AllowFilterEditor") 
				LayoutChanged();
		}
		protected virtual void OnOptionsBehaviorChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "DragNodes") AllowDrop = OptionsBehavior.DragNodes;
			if(e.Name == "MultiSelect") Selection.Set(FocusedNode);
			if(e.Name == "AutoNodeHeight" || e.Name == "AllowIndeterminateCheckState") LayoutChanged();
			// Whether the mouse is over the control is recomputed only once a handle exists.
			if(e.Name == "SmartMouseHover" && IsHandleCreated) mouseIn = RectangleToScreen(Bounds).Contains(Cursor.Position);
			if(e.Name == "EnableFiltering")
				if((bool)e.NewValue) FilterNodes(); else ClearFilteringInternal();
		}
		protected virtual void OnOptionsPrintChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "UsePrintStyles") {
				printer.PrintLayoutChanged();
			}
			if(e.Name == "AutoRowHeight") {
				printer.PrintLayoutChanged();
			}
		}
		protected virtual void OnOptionsSelectionChanged(object sender, BaseOptionChangedEventArgs e) {
			LayoutChanged();
		}
		#endregion
		#region filter
		/// <summary>
		/// With filtering disabled, returns true without touching node.Visible. Otherwise a
		/// FilterNode handler that sets Handled skips the built-in check and keeps whatever Visible
		/// it set. The result is true when the node ended up hidden.
		/// </summary>
		protected internal virtual bool DoFilterNode(TreeListNode node) {
			if(!OptionsBehavior.EnableFiltering) return true;
			FilterNodeEventArgs ea = new FilterNodeEventArgs(node);
			RaiseFilterNodeEvent(ea);
			if(!ea.Handled) {
				bool visible = FilterNodeOnFilterConditions(node); 
				if(ActiveFilterEnabled) visible &= FilterNodeOnFilterCriteria(node);
				node.Visible = visible;
			}
			return !node.Visible;
		}
		/// <summary>
		/// Every node passes until FilterHelper is ready.
		/// </summary>
		protected internal bool FilterNodeOnFilterCriteria(TreeListNode node) {
			return !FilterHelper.IsReady || FilterHelper.Fit(node);
		}
		/// <summary>
		/// With no conditions the node stays visible. A single matching condition whose Visible is
		/// false hides it.
		/// </summary>
		protected internal bool FilterNodeOnFilterConditions(TreeListNode node) {
			bool visible = true;
			for (int i = 0; i < FilterConditions.Count; i ++) {
				FilterCondition condition = FilterConditions[i];
				CheckFilterCondition(condition, node, ref visible);
			}
			return visible;
		}
        /// <summary>
        /// Conditions without a column, or whose value does not match, leave visible unchanged.
        /// </summary>
        protected virtual void CheckFilterCondition(FilterCondition condition, TreeListNode node, ref bool visible) {
            if (condition.Column == null) return;
            object value = node.GetValue(condition.Column);
            if (condition.CheckValue(value)) visible &= condition.Visible;
        }

		#endregion
		#region internal events
		/// <summary>
		/// Added nodes are filtered at once only in bound mode. A null node means the whole
		/// collection changed, so every node in it is reported.
		/// </summary>
		internal void NodeCollectionChanged(TreeListNodes nodes, TreeListNode node, NodeChangeTypeEnum changeType) {
			if (changeType == NodeChangeTypeEnum.Add && !IsUnboundMode) DoFilterNode(node);
			LayoutChanged();
			if (node == null) foreach(TreeListNode n in nodes) InternalNodeChanged(n, changeType); 
			else InternalNodeChanged(node, changeType);			
		}
		internal void ColumnOptionsChanged(TreeListColumn column, BaseOptionChangedEventArgs e) {
			// Turning off AllowFocus on the focused column moves focus to the next cell index.
			if(e.Name == "AllowFocus" && !column.OptionsColumn.AllowFocus && column == FocusedColumn) FocusedCellIndex++;
			if(e.Name == "ShowInCustomizationForm") RefreshCustomizationForm();
			if(e.Name == "AllowFilter") UpdateLayout();
			if(column != null) RaiseColumnChanged(column);
		}
		internal protected virtual void InternalColumnChanged(TreeListColumn column) {
			OnColumnChanged(column);
			RaiseColumnChanged(column);
		}

		internal protected virtual void InternalColumnWidthChanged(TreeListColumn column) {
			OnColumnChanged(column);
			RaiseColumnWidthChanged(column);
		}
		#endregion
		#region Column events
		/// <summary>
		/// Cached cell widths are dropped on every collection change. Actions other than add and
		/// remove fire Changed, and each path ends in OnColumnChanged.
		/// </summary>
		protected virtual void Columns_Changed(object sender, CollectionChangeEventArgs e) {
			this.ViewInfo.ColumnsInfo.CellWidthes.Clear();
			TreeListColumn col = e.Element as TreeListColumn;
			switch (e.Action) {
				case CollectionChangeAction.Add:
					OnColumnAdded(col);
					break;
				case CollectionChangeAction.Remove:
					OnColumnRemoved(col);
					break;
				default:
					FireChanged(); break;
			}
			OnColumnChanged(e.Element as TreeListColumn);
		}
		/// <summary>
		/// A column without a container is added to the control's container, named from its field
		/// name when it has a field but no name. If that named add throws, the column is added
		/// unnamed. Outside loading, an unnamed column gets a generated name.
		/// </summary>
		protected virtual void OnColumnAdded(TreeListColumn column) {
			if(Container != null && column.Container == null) {
				try {
					if(column.FieldName != string.Empty && column.Name == string.Empty)
						Container.Add(column, GetColumnName(column.FieldName));
					else
						Container.Add(column);
				} catch {
					Container.Add(column);
				}
			}
			if(column.Name == string.Empty && !IsLoading)
				column.Name = GetColumnName(column.FieldName);
		}
		/// <summary>
		/// Builds the localized prefix plus the field name with spaces removed, then appends 1, 2,
		/// … until no container component has that name. Without a container the base name is
		/// returned as is.
		/// </summary>
		protected virtual string GetColumnName(string fieldName) {
			string res = (TreeListLocalizer.Active.GetLocalizedString(TreeListStringId.ColumnNamePrefix) + fieldName).Replace(" ", "");
			string newName = res;
			int num = 1;
			while(true) {
				if(Container == null || Container.Components[newName] == null)
					break;
				newName = res + (num++).ToString();
			}
			return newName;
		}
		/// <summary>
		/// Removing a column before the focused one shifts focus left, and removing the focused
		/// column clears it. Example: focus 3 with column 1 removed becomes 2. FocusedColumnChanged
		/// is raised only when focus is cleared.
		/// </summary>
		protected virtual void OnColumnRemoved(TreeListColumn column) {
			int index = VisibleColumns.IndexOf(column);
			int newFocusedColumnIndex = FocusedCellIndex;
			if(index != -1) {
				VisibleColumns.RemoveAt(index);
				if(newFocusedColumnIndex == index) newFocusedColumnIndex = -1;
				else if(index < newFocusedColumnIndex) newFocusedColumnIndex--;
				RefreshVisibleColumnsIndexes();
			}
			RefreshSortColumns();
			if(Container != null)
				Container.Remove(column);
			if(!TreeListDisposing)
			RefreshCustomizationForm();
			if(newFocusedColumnIndex == -1) {
				int oldFCI = FocusedCellIndex;
				this.focusedCellIndex = -1;
				RaiseFocusedColumnChanged(-1, oldFCI);
			}
			else this.focusedCellIndex = newFocusedColumnIndex;
		}
		/// <summary>
		/// Skipped during disposal; otherwise footers and auto heights are invalidated, unbound
		/// data columns are repopulated and the layout and customization form are refreshed.
		/// </summary>
		protected virtual void OnColumnChanged(TreeListColumn column) {
			if(TreeListDisposing) return;
			viewInfo.SummaryFooterInfo.NeedsRecalcAll = true;
			ClearAutoHeights();
			if(IsUnboundMode) Data.PopulateColumns();
			LayoutChanged();
			RefreshCustomizationForm();
		}
		#endregion
	}
	#endregion TreeList
}
