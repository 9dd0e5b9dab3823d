/*
 * Runs plug-in core pieces inside a host created with version "9.0": a tool window loaded from
 * this assembly, and TextChangeSelectorUI with its control panel, hint, arrow and strike-through.
 * AddIn writes Orders.cs, points the loader at this assembly and opens the file, so the tests find
 * an active text view in the host's editor window. The tool window test wires its events before
 * showing it and checks them after the add-in is disposed. The two TextChangeSelectorUI tests walk
 * the panel's buttons, and a suspend followed by a resume after an edit.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.PlugInCore;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.Win32;
using VisualStudio;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

[assembly: DevExpress.SolriNex.Common.ZenmeRixAssembly(DevExpress.SolriNex.Common.ZenmeRixAssemblyType.PlugIn)]

namespace DevExpress.SolriNex.PlugInCore.Tests {
	/// <summary>A plug-in's tool window, which the loader creates from this assembly.</summary>
	public class OutlineWindow : ToolWindowPlugIn { }

	/// <summary>The host stand-in (2008's, whose editor windows the classic editor's views paint) with the add-in started over a folder with one code file; this assembly is its plug-in.</summary>
	public sealed class AddIn : IDisposable {
		/// <summary>
		/// Deleted at start and in Dispose, so no settings carry over between tests.
		/// </summary>
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "plugincore-" + Guid.NewGuid().ToString("N"));
		public readonly VisualStudioHost Host;
		public AddIn(string code) {
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Folder);
			File.WriteAllText(Path.Combine(Folder, "Orders.cs"), code);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot)) {
				key.SetValue("PlugInsPath", Path.GetDirectoryName(typeof(AddIn).Assembly.Location));
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			}
			// The version string "9.0" is passed to the host; the other test assemblies' AddIn
			// classes pass none.
			Host = new VisualStudioHost(Folder, "9.0");
			Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, PackageGuid);
			Host.StartupComplete();
			Host.DTE.Documents.Open(Path.Combine(Folder, "Orders.cs"), "Auto", false);
		}
		public void Dispose() {
			Host.Close();
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}

	public class PlugInCoreTests {
		[Fact]
		public void APlugInsToolWindowIsAFrameOfTheHostsMainWindowThatItShowsAndHidesRaisingEachChangeOnce() {
			// Declared outside the using so the close event, raised as the add-in is disposed, can
			// still be checked.
			List<string> events = new List<string>();
			using (AddIn addIn = new AddIn("class Orders { }\n")) {
				OutlineWindow window = Assert.IsType<OutlineWindow>(Facade.ToolWindows[typeof(OutlineWindow)]);
				Control frame = window.Parent;
				Assert.Same(addIn.Host.DTE.HostMainWindow.Form, frame.Parent);
				Assert.False(frame.Visible);
				window.WindowShow += delegate { events.Add("show"); };
				window.WindowHide += delegate { events.Add("hide"); };
				window.WindowClose += delegate { events.Add("close"); };

				// The second Show and the second Hide change nothing, so each change is recorded
				// once.
				window.Show();
				window.Show();
				Assert.True(frame.Visible);
				window.Hide();
				window.Hide();
				Assert.False(frame.Visible);
				window.Show();
				// Setting Title must reach the caption of the host's window.
				window.Title = "Members";
				Assert.Equal("Members", window.Window.Caption);
			}
			// the frame closes as the add-in unloads
			Assert.Equal(new[] { "show", "hide", "show", "close" }, events);
		}

		[Fact]
		public void ReviewShowsOneReplacementWithItsPanelAndRaisesTheUsersChoice() {
			using (AddIn addIn = new AddIn("class Orders {\n\tint Total() { return Sum(1, 2); }\n}\n"))
			using (TextChangeSelectorUI ui = new TextChangeSelectorUI()) {
				TextView view = Facade.Documents.ActiveTextView;
				SourceRange call = new SourceRange(2, 30, 2, 39);
				List<string> events = new List<string>();
				ui.Accepted += delegate { events.Add("accepted"); };
				ui.FocusedNext += delegate { events.Add("next"); };
				ui.Cancelled += delegate { events.Add("cancelled"); };

				// Number 1 of 3 is shown, which the panel reports, and it disables PrevCall.
				Assert.True(ui.UpdateUI(view, 1, 3, call, "Add(1, 2)", false));

				Assert.Equal(call, ui.Range);
				Assert.False(ui.PositionIsWrong);
				// the old text is struck through and an arrow points from the new text's hint to it
				Assert.Contains(view.Adornments, a => a is StrikeThrough && ((StrikeThrough)a).Range == call);
				Assert.Contains(view.Adornments, a => a is ChangeSelectorArrowAdornment);
				// in the editor window the host opened the file in, from the add-in's start
				Control pane = ((VisualStudio.Automation.DocumentWindow)addIn.Host.DTE.ActiveDocument.ActiveWindow).Editor.TextPane;
				Assert.Equal(pane.Handle, view.Handle);
				// DrawToBitmap renders the editor pane itself, so the pixel check sees what the
				// view painted.
				using (Bitmap bitmap = new Bitmap(pane.Width, pane.Height)) {
					pane.DrawToBitmap(bitmap, new Rectangle(Point.Empty, pane.Size));
					Point struck = view.GetPoint(new SourcePoint(2, 34));
					Assert.NotEqual(bitmap.GetPixel(struck.X, struck.Y + 1).ToArgb(), bitmap.GetPixel(struck.X, struck.Y + view.LineHeight / 2).ToArgb());
				}
				TextChangeControlPanel panel = Application.OpenForms.OfType<TextChangeControlPanel>().Single(p => p.Visible);
				Assert.Equal(1, panel.Number);
				Assert.Equal(3, panel.Count);
				Assert.Equal(ButtonState.Disabled, panel.GetButtonState(ControlButton.PrevCall));
				Assert.Equal(ButtonState.Normal, panel.GetButtonState(ControlButton.NextCall));
				// The hint's top is the call start's screen Y plus a line plus 5: a start at 200
				// with LineHeight 16 puts it at 221.
				MessageHintBase hint = Application.OpenForms.OfType<MessageHintBase>().Single(h => h.Visible && h.Text == "Add(1, 2)");
				// the hint stands below the replaced line
				Assert.Equal(view.ToScreenPoint(view.GetPoint(call.Start)).Y + view.LineHeight + 5, hint.Location.Y);

				// PrevCall is disabled here, so only Replace, NextCall and Stop add events.
				panel.PerformClick(ControlButton.Replace);
				panel.PerformClick(ControlButton.PrevCall);
				panel.PerformClick(ControlButton.NextCall);
				panel.PerformClick(ControlButton.Stop);
				// the panel's stop cancels the review; previous is disabled on the first replacement
				Assert.Equal(new[] { "accepted", "next", "cancelled" }, events);

				// Hiding removes the strike-through and hides the panel.
				ui.HideUI();
				Assert.DoesNotContain(view.Adornments, a => a is StrikeThrough);
				Assert.False(panel.Visible);
			}
		}

		[Fact]
		public void ASuspendedReviewResumesAtItsRangeMovedByTheEditsMeanwhile() {
			using (AddIn addIn = new AddIn("class Orders {\n\tint Total() { return Sum(1, 2); }\n}\n"))
			using (TextChangeSelectorUI ui = new TextChangeSelectorUI()) {
				TextView view = Facade.Documents.ActiveTextView;
				// Wires the buttons back to the ui: without these handlers Suspend and Resume
				// would not reach it.
				ui.Suspended += delegate { ui.Suspend(); };
				ui.Resumed += delegate { ui.Resume(); };
				ui.UpdateUI(view, 1, 3, new SourceRange(2, 23, 2, 32), "Add(1, 2)", false);
				TextChangeControlPanel panel = Application.OpenForms.OfType<TextChangeControlPanel>().Single(p => p.Visible);

				panel.PerformClick(ControlButton.Suspend);

				Assert.False(panel.Visible);
				Assert.DoesNotContain(view.Adornments, a => a is StrikeThrough);
				// the resume dialog stands at the top right of the host's main window
				Form mainWindow = (Form)Control.FromHandle(Facade.IDE.Handle);
				Assert.Same(addIn.Host.DTE.HostMainWindow.Form, mainWindow);
				ResumeDialog dialog = Application.OpenForms.OfType<ResumeDialog>().Single(d => d.Visible);
				// With the main window's right at 1000 and top at 50, a 200-wide dialog sits at
				// (790, 80).
				Assert.Equal(new Point(mainWindow.Bounds.Right - 10 - dialog.Width, mainWindow.Bounds.Top + 30), dialog.Location);

				// the user edits inside the replaced text meanwhile: its end moves, its start stays
				Facade.TextBuffers.Active.SetText(new SourceRange(2, 28, 2, 28), "0");
				dialog.OnResumed();

				Assert.Equal(new SourceRange(2, 23, 2, 33), ui.Range);
				Assert.Contains(view.Adornments, a => a is StrikeThrough && ((StrikeThrough)a).Range == ui.Range);
				// After resuming, the dialog is either disposed or at least hidden.
				Assert.True(dialog.IsDisposed || !dialog.Visible);
				ui.HideUI();
			}
		}
	}
}
