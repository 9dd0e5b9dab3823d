/*
 * Checks MenuManager10 against the host's command bars. It covers which bars the manager names and
 * how the editor context bar follows the active document. It also checks that moving a popup keeps
 * each button's own click handler, and how a caption search walks a bar and its submenus.
 */
using DevExpress.SolriNex.Menus;
using DevExpress.SolriNex.VSCore;
using VisualStudio.Automation;
using Xunit;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class MenuTests {
		[Fact]
		public void TheFinderGivesTheMainMenuAndTheContextMenuOfTheActiveEditor() {
			using (AddIn addIn = new AddIn("A.cs", "class A { }\n", "B.css", "a { color: red; }\n", "C.xaml", "<Grid />\n")) {
				Assert.IsType<MenuManager10>(Manager.Menus);
				Assert.Equal("MenuBar", Manager.Menus.MainMenuBar.Name);
				Assert.Equal("Tools", Manager.Menus.Bars[VsCommonBar.Tools].Name);

				addIn.Open("A.cs");
				// The context bar follows the active editor: C# gives Code Window, CSS gives
				// CSSSource and XAML gives XAML Editor.
				Assert.Equal("Code Window", Manager.Menus.Bars[VsCommonBar.EditorContext].Name);
				addIn.Open("B.css");
				Assert.Equal("CSSSource", Manager.Menus.Bars[VsCommonBar.EditorContext].Name);
				addIn.Open("C.xaml");
				Assert.Equal("XAML Editor", Manager.Menus.Bars[VsCommonBar.EditorContext].Name);
			}
		}

		[Fact]
		public void APopupMovedToAnotherBarKeepsItsButtonsClicks() {
			using (AddIn addIn = new AddIn()) {
				IMenuPopup popup = Manager.Menus.Bars["Standard"].AddPopup();
				popup.Caption = "&Sort";
				IMenuButton button = popup.AddButton();
				button.Caption = "&Ascending";
				int clicks = 0;
				button.Click += delegate { clicks++; };

				// Moving the popup to position 0 of Code Window leaves Standard with no controls.
				popup.MoveTo(Manager.Menus.Bars["Code Window"], 0);
				HostControl moved = addIn.Host.DTE.HostCommandBars.Find("Code Window").FindControl("&Ascending");
				// Executing the host control found on the new bar runs the handler attached before
				// the move, exactly once.
				moved.Execute();

				Assert.Equal(1, clicks);
				Assert.Empty(addIn.Host.DTE.HostCommandBars.Find("Standard").Controls.List);
			}
		}

		[Fact]
		public void ButtonsOfOneCaptionKeepTheirOwnClicksWhenTheirPopupMoves() {
			using (AddIn addIn = new AddIn()) {
				IMenuPopup popup = Manager.Menus.Bars["Standard"].AddPopup();
				popup.Caption = "&Sort";
				string clicked = "";
				// Two buttons sit directly on the popup and two sit in submenus, all with the same
				// caption, so a lookup by caption alone couldn't tell them apart.
				IMenuButton[] buttons = { popup.AddButton(), popup.AddButton(), popup.AddPopup().AddButton(), popup.AddPopup().AddButton() };
				for (int i = 0; i < buttons.Length; i++) {
					buttons[i].Caption = "&Again";
					string name = i.ToString();
					buttons[i].Click += delegate { clicked += name; };
				}

				popup.MoveTo(Manager.Menus.Bars["Code Window"], 0);
				HostCommandBar moved = addIn.Host.DTE.HostCommandBars.Find("Code Window").FindControl("&Sort").Bar;
				// Direct buttons are executed as they are; for a submenu, its first control, the
				// button, is executed.
				foreach (HostControl control in moved.Controls.List)
					(control.Bar == null ? control : control.Bar.Controls.List[0]).Execute();

				// Each handler fired once and in order, so every button kept its own handler
				// through the move.
				Assert.Equal("0123", clicked);
			}
		}

		[Fact]
		public void ACaptionSearchForAButtonFindsItOnTheBarAndInsideItsSubmenus() {
			using (AddIn addIn = new AddIn()) {
				MenuBar bar = Manager.Menus.Bars["Standard"];
				bar.AddButton().Caption = "&Top";
				IMenuPopup popup = bar.AddPopup();
				popup.Caption = "&Sort";
				IMenuPopup nested = popup.AddPopup();
				nested.Caption = "&More";
				nested.AddButton().Caption = "&Ascending";

				Assert.Equal("&Top", bar.FindByCaption(ControlType.Button, "&Top", true).Caption);
				// With recursion, a button inside the nested submenu is found.
				Assert.Equal("&Ascending", bar.FindByCaption(ControlType.Button, "&Ascending", true).Caption);
				Assert.Equal("&More", bar.FindByCaption(ControlType.Popup, "&More", true).Caption);
				// Without recursion, only the bar's own controls are searched.
				Assert.Null(bar.FindByCaption(ControlType.Button, "&Ascending", false));
				// The control type must match: &Sort is a popup, so a button search misses it.
				Assert.Null(bar.FindByCaption(ControlType.Button, "&Sort", true));
			}
		}
	}
}
