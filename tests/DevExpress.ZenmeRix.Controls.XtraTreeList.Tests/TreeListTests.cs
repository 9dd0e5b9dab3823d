/*
 * Exercises the tree list, mostly bound to a small folder table. The checks cover node building
 * from key and parent fields, setting clamps, cell refresh, options, editor rules, navigation,
 * focus on collapse, sorting, filtering, column naming, unbound loading, hit testing and the coded
 * UI reply. Folders gives two roots: src with two files, and docs with one. RowCount counts only
 * rows under expanded parents, and several tests call ViewInfo.Calc first so that row and cell
 * bounds exist.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.Data.Filtering;
using DevExpress.ZenmeRix.Controls.Utils.About;
using DevExpress.ZenmeRix.Controls.Utils.CodedUISupport;
using DevExpress.ZenmeRix.Controls.XtraTreeList;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Handler;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using DevExpress.ZenmeRix.Controls.XtraTreeList.StyleFormatConditions;
using Xunit;

public class TreeListTests {
	// Every tree here is made as its user makes it: through the public constructor and its licence check.
	static TreeList CreateTree(DataTable table) {
		TreeList tree = new TreeList { Bounds = new Rectangle(0, 0, 300, 200) };
		tree.DataSource = table;
		return tree;
	}
	static DataTable Folders() {
		DataTable table = new DataTable();
		table.Columns.Add("ID", typeof(int));
		table.Columns.Add("ParentID", typeof(int));
		table.Columns.Add("Name", typeof(string));
		table.Columns.Add("Size", typeof(int));
		// Rows with ParentID 0 become the roots. The Size values 30, 10, 20, 5 and 5 drive the
		// sorting and filtering checks.
		table.Rows.Add(1, 0, "src", 30);
		table.Rows.Add(2, 1, "main.cs", 10);
		table.Rows.Add(3, 1, "util.cs", 20);
		table.Rows.Add(4, 0, "docs", 5);
		table.Rows.Add(5, 4, "readme", 5);
		return table;
	}

	[Fact]
	public void CreationFindsNoLicenceShowsTheTrialAboutBoxAndBuildsTheControl() {
		TreeList tree = new TreeList();
		Assert.NotNull(AboutForm.LastShown);
		Assert.Contains("Trial", AboutForm.LastShown.Controls[0].Text);
		Assert.Equal(-1, tree.RowHeight);
		Assert.Equal(1, tree.PreviewLineCount);
		Assert.Equal(7, tree.CustomizationRowCount);
		Assert.Equal(1000, tree.DragExpandDelay);
		Assert.Equal(3, tree.HorzScrollStep);
		Assert.Equal(18, tree.TreeLevelWidth);
		Assert.Equal("ID", tree.KeyFieldName);
		Assert.Equal("ParentID", tree.ParentFieldName);
		Assert.Equal(ShowButtonModeEnum.ShowForFocusedCell, tree.ShowButtonMode);
		// With no data source, the tree starts in unbound mode.
		Assert.True(tree.IsUnboundMode);
		TreeList.About();
		Assert.Contains("Registered", AboutForm.LastShown.Controls[0].Text);
	}

	[Fact]
	public void BindingBuildsNodesFromKeyAndParentFields() {
		TreeList tree = CreateTree(Folders());
		Assert.False(tree.IsUnboundMode);
		// The key and parent fields build the hierarchy and get no columns.
		Assert.Equal(new[] { "Name", "Size" }, tree.Columns.Cast<TreeListColumn>().Select(c => c.FieldName));
		Assert.Equal(2, tree.Nodes.Count);
		Assert.Equal("src", tree.Nodes[0].GetValue("Name"));
		Assert.Equal(new[] { "main.cs", "util.cs" }, tree.Nodes[0].Nodes.Cast<TreeListNode>().Select(n => (string)n.GetValue("Name")));
		Assert.Equal(2, tree.RowCount);
		tree.Nodes[0].Expanded = true;
		// Expanding src adds its two children to the 2 visible roots, giving 4.
		Assert.Equal(4, tree.RowCount);
		tree.ParentFieldName = "Size";
		// With Size as the parent field no nodes are built, and the Size column keeps its int
		// type.
		Assert.Equal(0, tree.Nodes.Count);
		Assert.Equal(typeof(int), tree.Columns["Size"].ColumnType);
	}

	[Fact]
	public void SettingsAreClampedAndTheRowsTakeTheRowHeight() {
		TreeList tree = CreateTree(Folders());
		tree.IndicatorWidth = 3;
		tree.PreviewLineCount = 15;
		tree.CustomizationRowCount = 1;
		tree.DragExpandDelay = 5000;
		tree.HorzScrollStep = 0;
		tree.FooterPanelHeight = -3;
		Assert.Equal(new[] { -1, 10, 3, 4000, 1, -1 }, new[] { tree.IndicatorWidth, tree.PreviewLineCount, tree.CustomizationRowCount, tree.DragExpandDelay, tree.HorzScrollStep, tree.FooterPanelHeight });
		tree.RowHeight = 5;
		// A row height below the minimum is raised to 8.
		Assert.Equal(8, tree.RowHeight);
		tree.RowHeight = 30;
		tree.ViewInfo.Calc(tree.ClientRectangle);
		// The roots are collapsed, so their rows are adjacent and their tops differ by exactly the
		// 30-pixel row height.
		Assert.Equal(30, tree.ViewInfo.RowsInfo[tree.Nodes[1]].Bounds.Top - tree.ViewInfo.RowsInfo[tree.Nodes[0]].Bounds.Top);
	}

	[Fact]
	public void RefreshingACellTakesItsNewValueAndRepaintsOnlyItsBounds() {
		DataTable table = Folders();
		TreeList tree = CreateTree(table);
		tree.CreateControl();
		tree.ViewInfo.Calc(tree.ClientRectangle);
		List<Rectangle> repainted = new List<Rectangle>();
		tree.Invalidated += (s, e) => repainted.Add(e.InvalidRect);
		var cell = tree.ViewInfo.RowsInfo[tree.Nodes[1]][tree.Columns["Size"]];
		// Rows[3] is docs, the second root, which is Nodes[1].
		table.Rows[3]["Size"] = 7;
		tree.RefreshCell(tree.Nodes[1], tree.Columns["Size"]);
		Assert.Equal(7, cell.Value);
		// RefreshCell reloads the cell's value and invalidates only that cell's rectangle.
		// InvalidateNode invalidates the whole row.
		Assert.Equal(new[] { cell.Bounds }, repainted);
		repainted.Clear();
		tree.InvalidateNode(tree.Nodes[0]);
		Assert.Equal(new[] { tree.ViewInfo.RowsInfo[tree.Nodes[0]].Bounds }, repainted);
	}

	[Fact]
	public void OptionsReachTheControl() {
		TreeList tree = CreateTree(Folders());
		tree.OptionsBehavior.DragNodes = true;
		Assert.True(tree.AllowDrop);
		// The hidden condition matching docs takes effect only while EnableFiltering is on.
		tree.FilterConditions.Add(new FilterCondition(FilterConditionEnum.Equal, tree.Columns["Name"], "docs", null) { Visible = false });
		Assert.Equal(2, tree.RowCount);
		tree.OptionsBehavior.EnableFiltering = true;
		Assert.Equal(1, tree.RowCount);
		tree.OptionsBehavior.EnableFiltering = false;
		Assert.Equal(2, tree.RowCount);
	}

	[Fact]
	public void EditorShowsOnlyOnAnEditableFocusedCellUnlessCancelled() {
		TreeList tree = CreateTree(Folders());
		Assert.Equal(0, tree.FocusedRowIndex);
		tree.FocusedCellIndex = 0;
		Assert.True(tree.CanShowEditor);
		tree.Columns["Name"].OptionsColumn.AllowEdit = false;
		Assert.False(tree.CanShowEditor);
		tree.Columns["Name"].OptionsColumn.AllowEdit = true;
		tree.ShowingEditor += (s, e) => e.Cancel = true;
		// A handler that cancels ShowingEditor makes CanShowEditor false even on an editable cell.
		Assert.False(tree.CanShowEditor);
		tree.OptionsBehavior.AllowIncrementalSearch = true;
		Assert.True(tree.CanIncrementalSearch(tree.Columns["Name"]));
	}

	[Fact]
	public void NavigationMovesFocusAndScrollsColumnsIntoView() {
		TreeList tree = CreateTree(Folders());
		tree.Nodes[0].Expanded = true;
		tree.MoveNext();
		Assert.Equal("main.cs", tree.FocusedNode.GetValue("Name"));
		tree.MovePrev();
		Assert.Equal("src", tree.FocusedNode.GetValue("Name"));
		tree.Width = 120;
		tree.Columns["Name"].Width = 100;
		tree.Columns["Size"].Width = 100;
		tree.ViewInfo.Calc(tree.ClientRectangle);
		tree.FocusedCellIndex = 1;
		Assert.Equal(1, tree.FocusedCellIndex);
		// Focusing the Size cell brings its right edge, at 200, into the 108 pixels counted here
		// as visible (120 - 12), so LeftCoord is 200 - 108 = 92.
		Assert.Equal(100 - (120 - 12) + 100, tree.LeftCoord);
	}

	[Fact]
	public void CollapsingMovesFocusToTheParent() {
		TreeList tree = CreateTree(Folders());
		tree.Nodes[0].Expanded = true;
		tree.FocusedNode = tree.Nodes[0].Nodes[1];
		List<string> changes = new List<string>();
		tree.FocusedNodeChanged += (s, e) => changes.Add((string)e.Node.GetValue("Name"));
		// Collapsing src while util.cs is focused moves focus to src and raises FocusedNodeChanged
		// once.
		tree.Nodes[0].Expanded = false;
		Assert.Same(tree.Nodes[0], tree.FocusedNode);
		Assert.Equal(0, tree.FocusedRowIndex);
		Assert.Equal(new[] { "src" }, changes);
		tree.FocusedNode = tree.Nodes[1];
		tree.Nodes[0].Expanded = true;
		// docs was row 1; once src is expanded, main.cs and util.cs come before it, so it becomes
		// row 3.
		Assert.Equal(3, tree.FocusedRowIndex);
	}

	[Fact]
	public void SortingOrdersNodesAndKeepsSortIndices() {
		TreeList tree = CreateTree(Folders());
		TreeListColumn size = tree.Columns["Size"], name = tree.Columns["Name"];
		size.SortOrder = SortOrder.Ascending;
		// Ascending by size puts docs (5) before src (30).
		Assert.Equal("docs", tree.Nodes[0].GetValue("Name"));
		// Giving Name sort index 0 pushes Size to index 1 and switches Name from None to
		// Ascending.
		name.SortIndex = 0;
		Assert.Equal(new[] { name, size }, tree.SortedColumns.Cast<TreeListColumn>());
		Assert.Equal(1, size.SortIndex);
		Assert.Equal(SortOrder.Ascending, name.SortOrder);
		tree.ClearSorting();
		Assert.Equal(-1, size.SortIndex);
		Assert.Equal(SortOrder.None, name.SortOrder);
		Assert.Equal(0, tree.SortedColumnCount);
	}

	[Fact]
	public void FilteringHidesNodesByEventConditionsAndCriteria() {
		TreeList tree = CreateTree(Folders());
		tree.OptionsBehavior.EnableFiltering = true;
		tree.ActiveFilterCriteria = new BinaryOperator("Size", 10, BinaryOperatorType.Greater);
		// Only src is larger than 10, so one row remains.
		Assert.Equal(1, tree.RowCount);
		tree.FilterNode += (s, e) => { if((string)e.Node.GetValue("Name") == "docs") { e.Node.Visible = true; e.Handled = true; } };
		// The handler forces docs visible and marks it handled, which overrides the criteria on
		// the next FilterNodes.
		tree.FilterNodes();
		Assert.Equal(2, tree.RowCount);
		tree.ActiveFilterEnabled = false;
		Assert.Equal(2, tree.RowCount);
	}

	[Fact]
	public void ColumnsGetGeneratedNamesAndRemovalShiftsFocus() {
		Container container = new Container();
		TreeList tree = new TreeList();
		container.Add(tree);
		TreeListColumn first = tree.Columns.AddVisible("Last Name");
		TreeListColumn second = tree.Columns.AddVisible("Last Name");
		Assert.Equal("colLastName", first.Name);
		// The second column from the same caption gets a 1 appended, because colLastName is taken.
		Assert.Equal("colLastName1", second.Name);
		tree.Columns.AddVisible("Age");
		tree.FocusedCellIndex = 2;
		tree.Columns.Remove(first);
		// Removing the first column shifts Age from index 2 to 1, focus follows it, and the
		// removed column leaves the container.
		Assert.Equal(1, tree.FocusedCellIndex);
		Assert.Null(first.Container);
	}

	[Fact]
	public void UnboundLoadingSortsOnceAtTheEnd() {
		TreeList tree = new TreeList();
		tree.Columns.AddVisible("Name").SortOrder = SortOrder.Ascending;
		int sorts = 0;
		tree.EndSorting += (s, e) => sorts++;
		tree.BeginUnboundLoad();
		TreeListNode b = tree.AppendNode(new object[] { "b" }, null);
		tree.AppendNode(new object[] { "a" }, null);
		tree.AppendNode(new object[] { "c" }, b);
		// The sort runs once, at the end of the load, and orders the roots a, b; c is a child of
		// b, not a root. Focus then lands on the first root.
		tree.EndUnboundLoad();
		Assert.Equal(1, sorts);
		Assert.Equal(new[] { "a", "b" }, tree.Nodes.Cast<TreeListNode>().Select(n => (string)n.GetValue("Name")));
		Assert.Same(tree.Nodes[0], tree.FocusedNode);
	}

	[Fact]
	public void HitTestFindsTheCellUnderThePoint() {
		TreeList tree = CreateTree(Folders());
		tree.ViewInfo.Calc(tree.ClientRectangle);
		CellInfoCheck(tree);
	}
	/// <summary>
	/// Checks a point 2 pixels inside the Size cell of the second root, then a point at the same x
	/// with y 2, which falls in the column header.
	/// </summary>
	static void CellInfoCheck(TreeList tree) {
		var row = tree.ViewInfo.RowsInfo[tree.Nodes[1]];
		var cell = row[tree.Columns["Size"]];
		TreeListHitInfo hit = tree.CalcHitInfo(new Point(cell.Bounds.X + 2, cell.Bounds.Y + 2));
		Assert.Equal(HitInfoType.Cell, hit.HitInfoType);
		Assert.Same(tree.Nodes[1], hit.Node);
		Assert.Same(tree.Columns["Size"], hit.Column);
		Assert.Equal(HitInfoType.Column, tree.CalcHitInfo(new Point(cell.Bounds.X + 2, 2)).HitInfoType);
	}

	class TestTree : TreeList {
		public IntPtr Send(int msg) {
			// Reading Handle creates the window. WndProc is called directly, so the reply comes
			// back in Result without a message loop.
			Message m = Message.Create(Handle, msg, IntPtr.Zero, IntPtr.Zero);
			WndProc(ref m);
			return m.Result;
		}
	}

	[Fact]
	public void CodedUIIdentifiesTheTreeAndDisposeReleasesIt() {
		TestTree tree = new TestTree();
		tree.Columns.AddVisible("Name");
		Assert.Equal((int)DXControlsSupported.ControlFamilyTreeList | 1, tree.Send(CodedUIUtils.IdentifyControlMessage).ToInt32());
		tree.Dispose();
		Assert.True(tree.IsDisposed);
		// Disposing the tree also clears its columns.
		Assert.Equal(0, tree.Columns.Count);
	}
}
