/*
 * Builds a tree list with one tagged node and one plain node on a shown form and routes its draw,
 * height and state-image events to the tag helpers. It then renders the tree to a bitmap and
 * checks row heights and sampled pixel colours.
 */
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraTreeList;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Columns;
using DevExpress.ZenmeRix.Controls.XtraTreeList.Nodes;
using Xunit;

namespace DevExpress.SolriNex.UserControls.Tests {
	// A tree list's nodes painted, sized and given state images by their tags, through the tree's events.
	public class TreeListNodeCustomDrawTests {
		/// <summary>
		/// A node carrying this tag reports state image 1, the text Orders and a row height of 40
		/// pixels.
		/// </summary>
		class TallTag : AbstractTreeListNodeTag {
			public TallTag(TreeListNode node) : base(node) { }
			public override int StateImageIndex { get { return 1; } }
			public override string DisplayText { get { return "Orders"; } }
			protected override void CalculateNodeHeight(CalcNodeHeightEventArgs args) { args.NodeHeight = 40; }
		}
		/// <summary>
		/// A solid 16 by 16 square, the image list's size, so a sampled pixel shows which state
		/// image was drawn.
		/// </summary>
		static Bitmap Square(Color color) {
			Bitmap bitmap = new Bitmap(16, 16);
			using (Graphics graphics = Graphics.FromImage(bitmap))
				graphics.Clear(color);
			return bitmap;
		}

		[Fact]
		public void TaggedNodeIsPaintedSizedAndGivenItsStateImageByTheTree() {
			using (Form form = new Form { ClientSize = new Size(300, 200) })
			using (ImageList states = new ImageList { ImageSize = new Size(16, 16) }) {
				// Index 0 is red and index 1 is blue, so the tag's state image index of 1 shows as
				// blue.
				states.Images.Add(Square(Color.Red));
				states.Images.Add(Square(Color.Blue));
				TreeList tree = new TreeList { Dock = DockStyle.Fill, StateImageList = states };
				tree.Appearance.Row.BackColor = Color.Yellow;
				TreeListColumn name = tree.Columns.AddVisible("Name");
				TreeListNode tagged = tree.AppendNode(new object[] { "orders" }, null);
				tagged.Tag = new TallTag(tagged);
				TreeListNode plain = tree.AppendNode(new object[] { "plain" }, null);
				tree.CustomDrawNodeCell += (s, e) => AbstractTreeListNodeTagBase.DrawTreeListNode(e);
				tree.CalcNodeHeight += (s, e) => AbstractTreeListNodeTagBase.CalcNodeHeight(e);
				tree.GetStateImage += (s, e) => AbstractTreeListNodeTagBase.UpdateStateImageIndex(e);
				form.Controls.Add(tree);
				// The form is shown so the tree is laid out and its view info holds row bounds
				// before the drawing is checked.
				form.Show();
				using (Bitmap bitmap = new Bitmap(tree.Width, tree.Height)) {
					tree.DrawToBitmap(bitmap, new Rectangle(Point.Empty, tree.Size));
					Rectangle taggedRow = tree.ViewInfo.RowsInfo[tagged][name].Bounds, plainRow = tree.ViewInfo.RowsInfo[plain][name].Bounds;
					Assert.Equal(40, taggedRow.Height);
					Assert.Equal(taggedRow.Bottom, plainRow.Top);
					// Samples near each row's right edge: the tagged row shows the yellow row
					// colour and the plain row does not.
					Assert.Equal(Color.Yellow.ToArgb(), bitmap.GetPixel(taggedRow.Right - 5, taggedRow.Bottom - 3).ToArgb());
					Assert.NotEqual(Color.Yellow.ToArgb(), bitmap.GetPixel(plainRow.Right - 5, plainRow.Top + 3).ToArgb());
					// A point 8 pixels left of the cell and 8 down from its top lies in the state
					// image area. It shows blue for the tagged node and the tree's back colour for
					// the plain node, which gets no state image.
					Assert.Equal(Color.Blue.ToArgb(), bitmap.GetPixel(taggedRow.Left - 8, taggedRow.Top + 8).ToArgb());
					Assert.Equal(tree.BackColor.ToArgb(), bitmap.GetPixel(plainRow.Left - 8, plainRow.Top + 8).ToArgb());
				}
			}
		}
	}
}
