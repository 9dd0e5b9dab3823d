/*
 * Feeds mouse input to a tile control through its protected handlers and pumps messages so that
 * timer-driven animations can run. It then checks drag reordering, a drop that opens a new group,
 * tile arrival and hover lighting. ShowTiles lays out one group of 100-pixel tiles with 10-pixel
 * gaps, and the test coordinates are chosen against that grid. RunAnimations must follow any step
 * that starts animations before the test reads view info or pixels.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using Xunit;

// The tile control as its user meets it: tiles dragged with the mouse, arriving and lit up under it.
public class TileControlDragAndAnimationTests {
	/// <summary>
	/// Exposes OnMouseDown, OnMouseMove and OnMouseUp so a drag can be played without a real
	/// pointer.
	/// </summary>
	class MouseTiles : TileControl {
		public void Press(int x, int y) { OnMouseDown(new MouseEventArgs(MouseButtons.Left, 1, x, y, 0)); }
		public void Move(int x, int y, MouseButtons button) { OnMouseMove(new MouseEventArgs(button, 0, x, y, 0)); }
		public void Release(int x, int y) { OnMouseUp(new MouseEventArgs(MouseButtons.Left, 1, x, y, 0)); }
		/// <summary>
		/// Presses, moves 10 pixels with the left button held, jumps to the target and releases, as
		/// a real drag would. Refresh then lays out the new order before the checks.
		/// </summary>
		public void Drag(Point from, Point to) {
			Press(from.X, from.Y);
			Move(from.X + 10, from.Y, MouseButtons.Left);
			Move(to.X, to.Y, MouseButtons.Left);
			Release(to.X, to.Y);
			Refresh();
		}
	}
	static MouseTiles ShowTiles(Form form, params string[] texts) {
		MouseTiles tiles = new MouseTiles { Dock = DockStyle.Fill };
		tiles.Properties.ItemSize = 100;
		tiles.Properties.IndentBetweenItems = 10;
		TileGroup group = new TileGroup();
		tiles.Groups.Add(group);
		foreach(string text in texts) {
			TileItem item = new TileItem();
			item.Elements.Add(new TileItemElement { Text = text });
			group.AddItem(item);
		}
		form.Controls.Add(tiles);
		form.Show();
		tiles.Refresh();
		return tiles;
	}
	static string[] Texts(TileGroup group) { return group.Items.Select(i => i.Elements[0].Text).ToArray(); }
	static void RunAnimations(TileControl tiles) {
		Stopwatch watch = Stopwatch.StartNew();
		// Pumps messages every 10 ms until no animation is left. It gives up after 5 seconds so
		// that a stuck animation cannot hang the run.
		while(tiles.ViewInfo.Animations.Count > 0 && watch.ElapsedMilliseconds < 5000) { Application.DoEvents(); System.Threading.Thread.Sleep(10); }
	}
	static Color PixelAt(Control control, Point point) {
		using(Bitmap bitmap = new Bitmap(control.Width, control.Height)) {
			// Renders the whole control into a bitmap of its own size. GetPixel throws for a point
			// outside it.
			control.DrawToBitmap(bitmap, new Rectangle(Point.Empty, control.Size));
			return bitmap.GetPixel(point.X, point.Y);
		}
	}

	[Fact]
	public void DraggedTileDropsOnTheSideOfTheTileOrGroupItIsDroppedBeside() {
		using(Form form = new Form { ClientSize = new Size(600, 400) }) {
			MouseTiles tiles = ShowTiles(form, "A", "B", "C", "D");
			RunAnimations(tiles);
			tiles.Drag(new Point(60, 60), new Point(200, 60));
			Assert.Equal(new[] { "B", "A", "C", "D" }, Texts(tiles.Groups[0]));
			// Dragging the last tile, D, out beside the group adds a second group that holds only
			// D.
			tiles.Drag(new Point(170, 170), new Point(240, 60));
			Assert.Equal(2, tiles.Groups.Count);
			Assert.Equal(new[] { "B", "A", "C" }, Texts(tiles.Groups[0]));
			Assert.Equal(new[] { "D" }, Texts(tiles.Groups[1]));
		}
	}

	[Fact]
	public void TilesArriveOnTheTimerAndLightUpUnderTheMouse() {
		using(Form form = new Form { ClientSize = new Size(600, 400) }) {
			MouseTiles tiles = ShowTiles(form, "A", "B");
			TileItemViewInfo first = tiles.ViewInfo.Groups[0].Items[0];
			// Before the animations run, the first tile has not arrived, so this point still shows
			// the control's background.
			Assert.Equal(tiles.BackColor.ToArgb(), PixelAt(tiles, new Point(20, 90)).ToArgb());
			RunAnimations(tiles);
			Assert.Equal(first.Bounds, first.RenderImageBounds);
			Assert.Equal(SystemColors.Highlight.ToArgb(), PixelAt(tiles, new Point(20, 90)).ToArgb());
			tiles.Move(60, 60, MouseButtons.None);
			RunAnimations(tiles);
			Assert.Equal(1f, first.HoverOpacity);
			Color hovered = PixelAt(tiles, new Point(20, 90));
			Assert.True(hovered.GetBrightness() > SystemColors.Highlight.GetBrightness());
			// 130 is 20 plus the 110-pixel step of one tile and one gap. It is the same spot on
			// the second, unhovered tile, which keeps the plain highlight colour.
			Assert.Equal(SystemColors.Highlight.ToArgb(), PixelAt(tiles, new Point(130, 90)).ToArgb());
		}
	}
}
