/*
 * Types into tree list cells with real X input from xdotool, pumping the form's messages while the
 * tool runs. Each test clicks another cell before reading the bound table, which closes the editor
 * and posts its value.
 */
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Threading;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraTreeList;
using Xunit;

public class InPlaceEditorTypingTests {
	// Runs xdotool (real X input) while the form's messages are pumped.
	static void Xdo(string args) {
		Process p = Process.Start(new ProcessStartInfo("xdotool", args) { UseShellExecute = false });
		while(!p.HasExited) { Application.DoEvents(); Thread.Sleep(10); }
		// After xdotool exits, 30 more pumps at 10 ms give the queued input time to reach the
		// form.
		for(int i = 0; i < 30; i++) { Application.DoEvents(); Thread.Sleep(10); }
	}
	static void Click(Control control, Point point) {
		Point at = control.PointToScreen(point);
		Xdo("mousemove " + at.X + " " + at.Y + " click 1");
	}
	// A tree over the table on a form of its own, shown and laid out.
	static TreeList ShowTree(DataTable table) {
		// Manual placement at the screen's top-left keeps the form where the screen clicks expect
		// it.
		Form form = new Form { StartPosition = FormStartPosition.Manual, Location = Point.Empty, ClientSize = new Size(300, 200) };
		TreeList tree = new TreeList { Dock = DockStyle.Fill, DataSource = table };
		form.Controls.Add(tree);
		form.Show();
		// Layout is computed at once, so cell bounds exist before any click.
		tree.ViewInfo.Calc(tree.ClientRectangle);
		return tree;
	}
	static void ClickCell(TreeList tree, int node, string column) {
		var cell = tree.ViewInfo.RowsInfo[tree.Nodes[node]][tree.Columns[column]];
		// Clicks 5 pixels inside the cell's top-left corner.
		Click(tree, new Point(cell.Bounds.X + 5, cell.Bounds.Y + 5));
	}

	[Fact]
	public void TextTypedIntoACellsEditorBecomesTheNodesValue() {
		DataTable table = new DataTable();
		table.Columns.Add("ID", typeof(int));
		table.Columns.Add("ParentID", typeof(int));
		table.Columns.Add("Name", typeof(string));
		table.Rows.Add(1, 0, "src");
		table.Rows.Add(2, 0, "docs");
		TreeList tree = ShowTree(table);
		ClickCell(tree, 0, "Name");
		tree.ShowEditor();
		Control editor = (Control)tree.ActiveEditor;
		// Clicking 3 pixels from the editor's right edge puts the caret after src, so typing x1
		// gives srcx1.
		Click(editor, new Point(editor.Width - 3, editor.Height / 2));
		Xdo("type x1");
		ClickCell(tree, 1, "Name");
		tree.FindForm().Close();
		Assert.Null(tree.ActiveEditor);
		Assert.Equal("srcx1", table.Rows[0]["Name"]);
	}

	[Fact]
	public void ACharacterTypedOnAFocusedCellOpensItsEditorAndGoesIntoIt() {
		DataTable table = new DataTable();
		table.Columns.Add("ID", typeof(int));
		table.Columns.Add("ParentID", typeof(int));
		table.Columns.Add("Count", typeof(int));
		table.Rows.Add(1, 0, 3);
		table.Rows.Add(2, 0, 4);
		TreeList tree = ShowTree(table);
		ClickCell(tree, 0, "Count");
		// Typing on a focused cell opens its editor with the first character, so 57 replaces the
		// 3.
		Xdo("type 57");
		ClickCell(tree, 1, "Count");
		tree.FindForm().Close();
		Assert.Equal(57, table.Rows[0]["Count"]);
	}
}
