/*
 * Checks a web-colour gallery page against real mouse input: it shows the page on a form, clicks
 * its first swatch through xdotool, and expects ColorChanged to report that swatch's colour. The
 * layout is computed before the swatch's bounds are read, and those bounds are turned into screen
 * coordinates for the tool.
 */
using System.Diagnostics;
using System.Drawing;
using System.Threading;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraBars.Ribbon.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.ColorPick.Popup.Galleries;
using DevExpress.ZenmeRix.Controls.XtraEditors.Popup;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using Xunit;

public class ColourPageClickTests {
	/// <summary>
	/// Each read of Properties returns a new repository item.
	/// </summary>
	class ColorEdit : IPopupColorEdit {
		public RepositoryItem Properties { get { return new RepositoryItemColorPickEdit(); } }
	}
	// Runs xdotool (real X input) while the form's messages are pumped.
	static void Xdo(string args) {
		Process p = Process.Start(new ProcessStartInfo("xdotool", args) { UseShellExecute = false });
		// Without the DoEvents calls the form would not process input while the tool runs.
		while(!p.HasExited) { Application.DoEvents(); Thread.Sleep(10); }
		// About 300 ms of extra pumping lets the click queued by the tool reach the gallery before
		// the test goes on.
		for(int i = 0; i < 30; i++) { Application.DoEvents(); Thread.Sleep(10); }
	}

	[Fact]
	public void AClickOnTheFirstRowPicksItsColour() {
		// A manual position at the screen origin keeps the form's screen coordinates predictable.
		Form form = new Form { StartPosition = FormStartPosition.Manual, Location = Point.Empty, ClientSize = new Size(300, 300) };
		WebColorsGalleryUserControl page = new WebColorsGalleryUserControl(new ColorEdit()) { Dock = DockStyle.Fill };
		form.Controls.Add(page);
		form.Show();
		Color chosen = Color.Empty;
		page.ColorChanged += (s, e) => chosen = e.Color;
		// Computes the item bounds read on the next line.
		page.GalleryControl.CheckViewInfo();
		GalleryItemViewInfo first = page.GalleryControl.Gallery.ViewInfo.Groups[0].Items[0];
		// Aims 30 px inside the swatch's left edge at half its height. The point is converted to
		// screen coordinates because xdotool works on the screen.
		Point at = page.GalleryControl.PointToScreen(new Point(first.Bounds.X + 30, first.Bounds.Y + first.Bounds.Height / 2));
		Xdo("mousemove " + at.X + " " + at.Y + " click 1");
		form.Close();
		// Each gallery item keeps its Color in Tag.
		Assert.Equal((Color)first.Item.Tag, chosen);
	}
}
