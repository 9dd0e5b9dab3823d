// Missing own logic of the tree list: its view info (panel rectangles, column headers, rows and cells of the visible nodes)
// and the handler that hit-tests it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.ViewInfo {
	public class ResourceCache {
		public bool NeedsRestore { get; set; }
	}
	/// <summary>
	/// Calc fills these rectangles. CalcIndicatorWidth sets IndicatorWidth first, because
	/// FixedLeft, the column x positions and each row's data bounds all include it.
	/// </summary>
	public class ViewRects {
		public Rectangle Client, ColumnPanel, Rows, Footer, FixedLeft, FixedRight;
		public int IndicatorWidth;
	}
	public class SummaryFooterInfo {
		public bool NeedsRecalcAll { get; set; }
		public bool NeedsRecalcRects { get; set; }
	}
	/// <summary>
	/// Value stays settable so UpdateCellInfo can refresh it from the node, while Column and Bounds
	/// keep what Calc laid out.
	/// </summary>
	public class CellInfo {
		public CellInfo(TreeListColumn column, Rectangle bounds, object value) { Column = column; Bounds = bounds; Value = value; }
		public TreeListColumn Column { get; private set; }
		public Rectangle Bounds { get; private set; }
		public object Value { get; set; }
	}
	/// <summary>
	/// Bounds spans the whole rows area, and DataBounds starts after the indicator and the node's
	/// tree indent. The column indexer gives null when the row has no cell for that column.
	/// </summary>
	public class RowInfo {
		readonly List<CellInfo> cells = new List<CellInfo>();
		public RowInfo(TreeListNode node, Rectangle bounds, Rectangle dataBounds) { Node = node; Bounds = bounds; DataBounds = dataBounds; }
		public TreeListNode Node { get; private set; }
		public Rectangle Bounds { get; private set; }
		public Rectangle DataBounds { get; private set; }
		public List<CellInfo> Cells { get { return cells; } }
		public CellInfo this[TreeListColumn column] { get { return cells.Find(c => c.Column == column); } }
	}
	/// <summary>
	/// The node indexer gives the first row built for that node, or null for a node that was not
	/// laid out.
	/// </summary>
	public class RowsInfo : IEnumerable {
		readonly List<RowInfo> rows = new List<RowInfo>();
		public int Count { get { return rows.Count; } }
		public RowInfo this[TreeListNode node] { get { return rows.Find(r => r.Node == node); } }
		public RowInfo this[int index] { get { return rows[index]; } }
		public void Add(RowInfo row) { rows.Add(row); }
		public void Clear() { rows.Clear(); }
		public IEnumerator GetEnumerator() { return rows.GetEnumerator(); }
	}
	public class ColumnInfo {
		public ColumnInfo(TreeListColumn column, Rectangle bounds) { Column = column; Bounds = bounds; }
		public TreeListColumn Column { get; private set; }
		public Rectangle Bounds { get; private set; }
	}
	public class ColumnsInfo : IEnumerable {
		readonly List<ColumnInfo> columns = new List<ColumnInfo>();
		readonly Hashtable cellWidthes = new Hashtable();
		public Hashtable CellWidthes { get { return cellWidthes; } }
		public ColumnInfo this[TreeListColumn column] { get { return columns.Find(c => c.Column == column); } }
		public int Count { get { return columns.Count; } }
		public void Add(ColumnInfo info) { columns.Add(info); }
		public void Clear() { columns.Clear(); }
		public IEnumerator GetEnumerator() { return columns.GetEnumerator(); }
	}
	// Lays the tree out: column panel on top, footer at the bottom, rows of the visible nodes between (each as high as CalcNodeHeight says), each column a cell.
	public class TreeListViewInfo : IDisposable {
		readonly TreeList treeList;
		public TreeListViewInfo(TreeList treeList) {
			this.treeList = treeList;
			RC = new ResourceCache();
			ViewRects = new ViewRects();
			RowsInfo = new RowsInfo();
			ColumnsInfo = new ColumnsInfo();
			SummaryFooterInfo = new SummaryFooterInfo();
		}
		public ResourceCache RC { get; private set; }
		public ViewRects ViewRects { get; private set; }
		public RowsInfo RowsInfo { get; private set; }
		public ColumnsInfo ColumnsInfo { get; private set; }
		public SummaryFooterInfo SummaryFooterInfo { get; private set; }
		public RowInfo AutoFilterRowInfo { get; private set; }
		public bool IsValid { get; set; }
		public bool PaintAnimatedItems { get; set; }
		/// <summary>
		/// A RowHeight of zero or less falls back to the font height plus 4, so a 13-pixel font
		/// gives 17-pixel rows.
		/// </summary>
		public int RowHeight { get { return treeList.RowHeight > 0 ? treeList.RowHeight : treeList.Font.Height + 4; } }
		public int ColumnPanelHeight { get { return treeList.ColumnPanelRowHeight > 0 ? treeList.ColumnPanelRowHeight : treeList.Font.Height + 6; } }
		public bool HasFixedLeft { get { return FixedWidth(FixedStyle.Left) > 0; } }
		public bool HasFixedRight { get { return FixedWidth(FixedStyle.Right) > 0; } }
		/// <summary>
		/// Sums VisibleWidth over the visible columns that have the given fixed style. The result
		/// is 0 when there are none, which is what HasFixedLeft and HasFixedRight test.
		/// </summary>
		int FixedWidth(FixedStyle style) {
			int width = 0;
			foreach(TreeListColumn column in treeList.VisibleColumns) if(column.Fixed == style) width += column.VisibleWidth;
			return width;
		}
		public void CalcIndicatorWidth() {
			// A hidden indicator takes no width. A shown one uses the tree list's width when that
			// is positive, otherwise 12.
			ViewRects.IndicatorWidth = treeList.OptionsView.ShowIndicator ? (treeList.IndicatorWidth > 0 ? treeList.IndicatorWidth : 12) : 0;
		}
		/// <summary>
		/// Only non-fixed columns that come before this one in VisibleColumns count. With widths
		/// 100 (fixed left), 80 and 60, the third column gets 80. A column that is not found gets
		/// the sum of all non-fixed widths.
		/// </summary>
		public int GetColumnLeftCoord(TreeListColumn column) {
			int coord = 0;
			foreach(TreeListColumn visible in treeList.VisibleColumns) {
				if(visible == column) return coord;
				if(visible.Fixed == FixedStyle.None) coord += visible.VisibleWidth;
			}
			return coord;
		}
		public int GetDataBoundsLeftLocation(TreeListNode node) {
			// The indent is one TreeLevelWidth more than the level, so root nodes are indented
			// too: rows left 0, indicator 12, level 1 and level width 18 give 12 + 2*18 = 48.
			return ViewRects.Rows.Left + ViewRects.IndicatorWidth + (node.Level + 1) * treeList.TreeLevelWidth;
		}
		/// <summary>
		/// Assumes every row is RowHeight high, unlike Calc. A rows height of 170 with RowHeight 17
		/// fits 10 rows; with 25 rows and a top node at visible index 20 the result is min(10, 5) =
		/// 5. A null top node counts from index 0.
		/// </summary>
		public int CalcVisibleNodeCount(TreeListNode topNode) {
			int fit = Math.Max(1, ViewRects.Rows.Height / RowHeight);
			int top = topNode == null ? 0 : treeList.GetVisibleIndexByNode(topNode);
			return Math.Max(0, Math.Min(fit, treeList.RowCount - top));
		}
		public void Calc(Rectangle client) {
			CalcIndicatorWidth();
			ViewRects.Client = client;
			int top = client.Top, bottom = client.Bottom;
			// A hidden panel is Rectangle.Empty, whose zero height leaves top unchanged. The
			// footer does the same to bottom.
			ViewRects.ColumnPanel = treeList.OptionsView.ShowColumns ? new Rectangle(client.X, top, client.Width, ColumnPanelHeight) : Rectangle.Empty;
			top += ViewRects.ColumnPanel.Height;
			ViewRects.Footer = treeList.OptionsView.ShowSummaryFooter ? new Rectangle(client.X, bottom - RowHeight, client.Width, RowHeight) : Rectangle.Empty;
			bottom -= ViewRects.Footer.Height;
			ViewRects.Rows = Rectangle.FromLTRB(client.X, top, client.Right, bottom);
			int fixedLeft = FixedWidth(FixedStyle.Left), fixedRight = FixedWidth(FixedStyle.Right);
			int dataLeft = client.X + ViewRects.IndicatorWidth;
			ViewRects.FixedLeft = fixedLeft > 0 ? new Rectangle(client.X, top, ViewRects.IndicatorWidth + fixedLeft, ViewRects.Rows.Height) : Rectangle.Empty;
			ViewRects.FixedRight = fixedRight > 0 ? new Rectangle(client.Right - fixedRight, top, fixedRight, ViewRects.Rows.Height) : Rectangle.Empty;
			ColumnsInfo.Clear();
			// Left-fixed columns start after the indicator. Scrolled columns start after the
			// left-fixed width, moved back by LeftCoord. Right-fixed columns start at the right
			// edge minus their total width. Client X 0, width 500, indicator 12, fixed widths 100
			// and 80 and LeftCoord 30 give 12, 82 and 420.
			int leftX = dataLeft, scrolledX = dataLeft + fixedLeft - treeList.LeftCoord, rightX = client.Right - fixedRight;
			foreach(TreeListColumn column in treeList.VisibleColumns) {
				int x;
				if(column.Fixed == FixedStyle.Left) { x = leftX; leftX += column.VisibleWidth; }
				else if(column.Fixed == FixedStyle.Right) { x = rightX; rightX += column.VisibleWidth; }
				else { x = scrolledX; scrolledX += column.VisibleWidth; }
				// Headers take the panel's Y and height. With the panel hidden they are zero high
				// but still give each cell its x and width.
				ColumnsInfo.Add(new ColumnInfo(column, new Rectangle(x, ViewRects.ColumnPanel.Y, column.VisibleWidth, ViewRects.ColumnPanel.Height)));
			}
			RowsInfo.Clear();
			int y = top;
			// The test y < bottom runs before each row is added, so the last row may reach past
			// the rows area and be only partly visible.
			for(int index = treeList.TopVisibleNodeIndex; index < treeList.RowCount && y < bottom; index++) {
				TreeListNode node = treeList.GetNodeByVisibleIndex(index);
				int height = treeList.RaiseCalcNodeHeight(node, RowHeight);
				RowsInfo.Add(CreateRowInfo(node, y, height));
				y += height;
			}
			IsValid = true;
		}
		RowInfo CreateRowInfo(TreeListNode node, int y, int height) {
			int dataLeft = GetDataBoundsLeftLocation(node);
			RowInfo row = new RowInfo(node, new Rectangle(ViewRects.Rows.X, y, ViewRects.Rows.Width, height), Rectangle.FromLTRB(dataLeft, y, ViewRects.Rows.Right, y + height));
			UpdateRowInfo(row);
			return row;
		}
		/// <summary>
		/// Cells are rebuilt from ColumnsInfo, so the columns must be laid out first. Each cell
		/// takes its column's x and width, the row's y and height, and its value from the node as
		/// it is now.
		/// </summary>
		public void UpdateRowInfo(RowInfo row) {
			row.Cells.Clear();
			foreach(ColumnInfo column in ColumnsInfo) {
				Rectangle bounds = new Rectangle(column.Bounds.X, row.Bounds.Y, column.Bounds.Width, row.Bounds.Height);
				// The cell of the column at visible index 0 starts no further left than the data
				// bounds: a column at x 12 with data bounds at 48 gives a cell that starts at 48.
				if(column.Column.VisibleIndex == 0) bounds = Rectangle.FromLTRB(Math.Max(bounds.X, row.DataBounds.X), bounds.Y, bounds.Right, bounds.Bottom);
				row.Cells.Add(new CellInfo(column.Column, bounds, row.Node.GetValue(column.Column)));
			}
		}
		public void UpdateCellInfo(CellInfo cell, TreeListNode node) { cell.Value = node.GetValue(cell.Column); }
		public void ChangeFocusedCell(RowInfo row, int newIndex, int oldIndex) { PaintAnimatedItems = false; }
		public void Dispose() { RowsInfo.Clear(); ColumnsInfo.Clear(); }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList.Handler {
	using DevExpress.ZenmeRix.Controls.XtraTreeList.ViewInfo;
	/// <summary>
	/// Empty means inside the rows area but on no row, such as below the last one. None means
	/// outside both the headers and the rows area.
	/// </summary>
	public enum HitInfoType { None, Column, Cell, Row, Indicator, Empty }
	public class TreeListHitTest {
		public HitInfoType HitInfoType { get; set; }
		public TreeListNode Node { get; set; }
		public TreeListColumn Column { get; set; }
		public Point MousePoint { get; set; }
	}
	public class TreeListHandler : IDisposable {
		readonly TreeList treeList;
		public TreeListHandler(TreeList treeList) { this.treeList = treeList; State = TreeListState.Normal; }
		public TreeListState State { get; set; }
		/// <summary>
		/// Headers are tested before rows, and the first row that contains the point ends the
		/// search. Inside a row the type starts as Indicator or Row, by x, and becomes Cell when a
		/// cell contains the point.
		/// </summary>
		public TreeListHitTest GetHitTest(Point pt) {
			TreeListViewInfo viewInfo = treeList.ViewInfo;
			if(!viewInfo.IsValid) viewInfo.Calc(treeList.ClientRectangle);
			TreeListHitTest hit = new TreeListHitTest { MousePoint = pt };
			foreach(ColumnInfo column in viewInfo.ColumnsInfo)
				if(column.Bounds.Contains(pt)) { hit.HitInfoType = HitInfoType.Column; hit.Column = column.Column; return hit; }
			foreach(RowInfo row in viewInfo.RowsInfo) {
				if(!row.Bounds.Contains(pt)) continue;
				hit.Node = row.Node;
				hit.HitInfoType = pt.X < viewInfo.ViewRects.Rows.X + viewInfo.ViewRects.IndicatorWidth ? HitInfoType.Indicator : HitInfoType.Row;
				foreach(CellInfo cell in row.Cells)
					if(cell.Bounds.Contains(pt)) { hit.HitInfoType = HitInfoType.Cell; hit.Column = cell.Column; }
				return hit;
			}
			hit.HitInfoType = viewInfo.ViewRects.Rows.Contains(pt) ? HitInfoType.Empty : HitInfoType.None;
			return hit;
		}
		public bool IsComponentSelected(object component) { return false; }
		public void Dispose() { }
	}
}
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	using DevExpress.ZenmeRix.Controls.XtraTreeList.Handler;
	public class TreeListHitInfo {
		public TreeListHitInfo(TreeListHitTest hitTest) { HitTest = hitTest; }
		public TreeListHitTest HitTest { get; private set; }
		public HitInfoType HitInfoType { get { return HitTest.HitInfoType; } }
		public TreeListNode Node { get { return HitTest.Node; } }
		public TreeListColumn Column { get { return HitTest.Column; } }
	}
}
