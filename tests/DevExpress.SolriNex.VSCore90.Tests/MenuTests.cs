/*
 * Runs the version 9.0 menu layer against the host's command bars. It covers the core's own menu
 * and its Unload item, an action button from MenuPlugIn and how a face with alpha is stored. It
 * also checks combo box item order and change events, and a caption search through nested popups.
 * Captions gives the visible captions in order, which the position checks depend on.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using DevExpress.SolriNex.Menus;
using DevExpress.SolriNex.VSCore;
using DevExpress.SolriNex.Win32;
using VisualStudio.Automation;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.VSCore90.Tests {
	public class MenuTests {
		/// <summary>
		/// Hidden controls are skipped, so positions here count visible controls only.
		/// </summary>
		static List<string> Captions(HostCommandBar bar) {
			List<string> result = new List<string>();
			foreach (HostControl control in bar.Controls.List)
				if (control.Visible)
					result.Add(control.Caption);
			return result;
		}

		[Fact]
		public void TheCoreBuildsItsMenuAfterToolsAndItsUnloadItemUnloadsIt() {
			using (AddIn addIn = new AddIn()) {
				Assert.IsType<MenuManager90>(Manager.Menus);
				List<string> main = Captions(addIn.MainMenu);
				// The core's menu must sit directly after Tools among the visible top-level items.
				Assert.Equal("DevE&xpress", main[main.IndexOf("&Tools") + 1]);
				HostControl menu = addIn.MainMenu.FindControl("DevE&xpress");
				Assert.Equal(new[] { "&Support", "&New Plug-in...", "&Reload", "&Unload" }, Captions(menu.Bar));

				addIn.MainMenu.FindControl("&Unload").Execute();
				// Pumps the host's UI thread so work queued by the click can run before IsUnloaded
				// is read.
				addIn.Host.UIThread.DoEvents();

				Assert.True(Facade.IsUnloaded);
			}
		}

		[Fact]
		public void AnActionsButtonStandsInItsParentMenuAndRunsTheAction() {
			using (AddIn addIn = new AddIn()) {
				HostControl button = addIn.MainMenu.FindControl("Say &Hello");
				Assert.Equal(1, button.Index);
				Assert.Equal("Tools", button.Parent.Name);
				// Said is static and shared with other tests, so the count is read just before
				// executing.
				int said = MenuPlugIn.Said;

				button.Execute();

				Assert.Equal(said + 1, MenuPlugIn.Said);
			}
		}

		[Fact]
		public void AFaceWithAlphaBecomesEightBitsWithAMaskOfItsTransparentPixels() {
			using (AddIn addIn = new AddIn()) {
				IMenuButton button = Manager.Menus.Bars["Standard"].AddButton();
				Bitmap face = new Bitmap(4, 4, PixelFormat.Format32bppArgb);
				using (Graphics graphics = Graphics.FromImage(face))
					graphics.Clear(Color.Red);
				face.SetPixel(0, 0, Color.Transparent);

				button.SetFace(face, new Bitmap(4, 4));

				// The button just added is expected to be the bar's first control.
				HostControl control = addIn.Host.DTE.HostCommandBars.Find("Standard").Controls.List[0];
				Bitmap picture = ((OlePicture)control.Value("Picture")).Bitmap;
				Bitmap mask = ((OlePicture)control.Value("Mask")).Bitmap;
				// The 32-bit face is stored as an 8-bit indexed picture, yet red stays red and the
				// transparent pixel becomes white in the mask.
				Assert.Equal(PixelFormat.Format8bppIndexed, picture.PixelFormat);
				Assert.Equal(Color.Red.ToArgb(), picture.GetPixel(2, 3).ToArgb());
				Assert.Equal(Color.White.ToArgb(), mask.GetPixel(0, 0).ToArgb());
				Assert.Equal(Color.Black.ToArgb(), mask.GetPixel(2, 3).ToArgb());
			}
		}

		[Fact]
		public void AComboBoxListsItsItemsFromZeroAndTellsTheUsersChoice() {
			using (AddIn addIn = new AddIn()) {
				MenuComboBox90 comboBox = (MenuComboBox90)Manager.Menus.Bars["Standard"].AddComboBox();
				comboBox.AddItem("First");
				comboBox.AddItem("Second");
				// Index 0 inserts ahead of the existing items, giving Zeroth, First, Second.
				comboBox.AddItem("Zeroth", 0);
				// Starts at -2 so a Change that never fires, or reports -1, fails the check.
				int chosen = -2;
				comboBox.Change += delegate(object sender, MenuComboBoxEventArgs e) { chosen = ((MenuComboBox90)e.ComboBox).SelectedIndex; };

				// Setting the host control's text to Second raises Change; Second sits at index 2
				// after the insert.
				addIn.Host.DTE.HostCommandBars.Find("Standard").Controls.List[0].ChangeText("Second");

				Assert.Equal(new[] { "Zeroth", "First", "Second" }, new[] { comboBox[0], comboBox[1], comboBox[2] });
				Assert.Equal(2, chosen);
				// With three items, index 3 is out of range and throws rather than returning null.
				Assert.Throws<System.ArgumentOutOfRangeException>(() => comboBox[3]);
			}
		}

		[Fact]
		public void ACaptionSearchForAButtonFindsItInsideASubmenu() {
			using (AddIn addIn = new AddIn()) {
				MenuBar bar = Manager.Menus.Bars["Standard"];
				IMenuPopup popup = bar.AddPopup();
				popup.Caption = "&Sort";
				IMenuPopup nested = popup.AddPopup();
				nested.Caption = "&More";
				nested.AddButton().Caption = "&Ascending";

				// With true the search goes into popups, here two levels deep.
				Assert.Equal("&Ascending", bar.FindByCaption(ControlType.Button, "&Ascending", true).Caption);
				// &Sort is a popup, not a button, so a search limited to buttons passes it by.
				Assert.Null(bar.FindByCaption(ControlType.Button, "&Sort", true));
			}
		}
	}
}
