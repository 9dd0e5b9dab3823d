/*
 * Puts one tile with a long top-left HTML caption into a 60-pixel tile control on a 300 by 200
 * form and paints it. It then checks that the caption's text bounds lie inside the tile's content
 * bounds.
 */
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using Xunit;

public class TileCaptionTests {
	[Fact]
	public void ALongCaptionStaysWithinItsTile() {
		Form form = new Form { ClientSize = new Size(300, 200) };
		TileControl tiles = new TileControl { Dock = DockStyle.Fill };
		tiles.Properties.ItemSize = 60;
		TileGroup group = new TileGroup();
		tiles.Groups.Add(group);
		TileItem item = group.AddItem(new TileItem { AllowHtmlText = true });
		item.Elements.Add(new TileItemElement { Text = "A rather long caption for a tile", TextAlignment = TileItemContentAlignment.TopLeft });
		form.Controls.Add(tiles);
		form.Show();
		tiles.Refresh();
		TileItemViewInfo info = tiles.ViewInfo.Groups[0].Items[0];
		form.Close();
		// The view info was read before the form closed, and the failure message prints both
		// rectangles.
		Assert.True(info.ContentBounds.Contains(info.Elements[0].TextBounds), info.Elements[0].TextBounds + " in " + info.ContentBounds);
	}
}
