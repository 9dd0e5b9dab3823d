using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.PlugInCore;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.Win32;
using VisualStudio;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.PlugInCore.Tests {
	/// <summary>The host's tool window that a plug-in's control is shown in (only its caption and auto-hide are read).</summary>
	public class ToolWindow : EnvDTE.Window {
		public string Caption;
		public bool AutoHides;
		global::EnvDTE.Windows global::EnvDTE.Window.Collection { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.Visible { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Left { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Top { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Width { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		int global::EnvDTE.Window.Height { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.vsWindowState global::EnvDTE.Window.WindowState { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		global::EnvDTE.LinkedWindows global::EnvDTE.Window.LinkedWindows { get { throw new NotImplementedException(); } }
		global::EnvDTE.Window global::EnvDTE.Window.LinkedWindowFrame { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.Kind { get { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.ObjectKind { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Window.Object { get { throw new NotImplementedException(); } }
		global::EnvDTE.ProjectItem global::EnvDTE.Window.ProjectItem { get { throw new NotImplementedException(); } }
		global::EnvDTE.Project global::EnvDTE.Window.Project { get { throw new NotImplementedException(); } }
		object global::EnvDTE.Window.Selection { get { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.Linkable { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		string global::EnvDTE.Window.Caption { get { return Caption; } set { Caption = value; } }
		bool global::EnvDTE.Window.IsFloating { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		bool global::EnvDTE.Window.AutoHides { get { return AutoHides; } set { AutoHides = value; } }
		global::EnvDTE.ContextAttributes global::EnvDTE.Window.ContextAttributes { get { throw new NotImplementedException(); } }
		void global::EnvDTE.Window.SetFocus() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetKind(global::EnvDTE.vsWindowType eKind) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Detach() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Attach(IntPtr lWindowHandle) { throw new NotImplementedException(); }
		object global::EnvDTE.Window.get_DocumentData(string bstrWhichData) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Activate() { throw new NotImplementedException(); }
		void global::EnvDTE.Window.Close(global::EnvDTE.vsSaveChanges SaveChanges) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetSelectionContainer(ref object[] Objects) { throw new NotImplementedException(); }
		void global::EnvDTE.Window.SetTabPicture(object Picture) { throw new NotImplementedException(); }
		IntPtr global::EnvDTE.Window.HWnd { get { throw new NotImplementedException(); } }
		global::EnvDTE.vsWindowType global::EnvDTE.Window.Type { get { return global::EnvDTE.vsWindowType.vsWindowTypeToolWindow; } }
		global::EnvDTE.DTE global::EnvDTE.Window.DTE { get { throw new NotImplementedException(); } }
		global::EnvDTE.Document global::EnvDTE.Window.Document { get { return null; } }
	}
	/// <summary>The host's frame of a tool window: showing, hiding and closing it tell the frame's view helper, as the shell does.</summary>
	public class Frame : IVsWindowFrame {
		object _ViewHelper;
		IVsWindowFrameNotify Notify { get { return (IVsWindowFrameNotify)_ViewHelper; } }
		public int SetProperty(int propid, object var) {
			if (propid == (int)__VSFPROPID.VSFPROPID_ViewHelper)
				_ViewHelper = var;
			return 0;
		}
		public int GetProperty(int propid, out object pvar) { pvar = propid == (int)__VSFPROPID.VSFPROPID_ViewHelper ? _ViewHelper : null; return 0; }
		public int Show() { return Notify.OnShow((int)__FRAMESHOW.FRAMESHOW_WinShown); }
		public int ShowNoActivate() { return Show(); }
		public int Hide() { return Notify.OnShow((int)__FRAMESHOW.FRAMESHOW_WinHidden); }
		public int CloseFrame(uint grfSaveOptions) { return ((IVsWindowFrameNotify2)_ViewHelper).OnClose(ref grfSaveOptions); }
		public int SetFramePos(VSSETFRAMEPOS dwSFP, ref Guid rguidRelativeTo, int x, int y, int cx, int cy) { return 0; }
		public int GetFramePos(VSSETFRAMEPOS[] pdwSFP, out Guid pguidRelativeTo, out int px, out int py, out int pcx, out int pcy) { pguidRelativeTo = Guid.Empty; px = py = 0; pcx = 200; pcy = 100; return 0; }
		public int GetGuidProperty(int propid, out Guid pguid) { pguid = Guid.Empty; return 0; }
		public int SetGuidProperty(int propid, ref Guid rguid) { return 0; }
		public int QueryViewInterface(ref Guid riid, out IntPtr ppv) { ppv = IntPtr.Zero; return -1; }
		public int IsOnScreen(out int pfOnScreen) { pfOnScreen = 1; return 0; }
		public int IsVisible() { return 0; }
	}
	public class OutlineWindow : ToolWindowPlugIn { }

	/// <summary>The host stand-in (2008's, whose editor windows the classic editor's views paint) with the add-in started over a folder with one code file; no plug-ins are loaded.</summary>
	public sealed class AddIn : IDisposable {
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "plugincore-" + Guid.NewGuid().ToString("N"));
		public readonly VisualStudioHost Host;
		public AddIn(string code) {
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Path.Combine(Folder, "PlugIns"));
			File.WriteAllText(Path.Combine(Folder, "Orders.cs"), code);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot)) {
				key.SetValue("PlugInsPath", Path.Combine(Folder, "PlugIns"));
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			}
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
		public void ToolWindowRaisesShowHideAndCloseOnlyOnChange() {
			OutlineWindow window = new OutlineWindow();
			List<string> events = new List<string>();
			window.WindowShow += delegate { events.Add("show"); };
			window.WindowHide += delegate { events.Add("hide"); };
			window.WindowClose += delegate { events.Add("close"); };
			ToolWindow hostWindow = new ToolWindow { Caption = "Outline" };
			Frame frame = new Frame();
			Facade.ToolWindows.Register(window, hostWindow, frame);

			window.Show();
			window.Show();
			window.Hide();
			window.Hide();
			window.Show();
			frame.CloseFrame(0);

			Assert.Equal(new[] { "show", "hide", "show", "close" }, events);
			Assert.Same(window, frame.GetProperty((int)__VSFPROPID.VSFPROPID_ViewHelper, out object helper) == 0 ? Facade.ToolWindows[typeof(OutlineWindow)] : null);
			window.Title = "Members";
			Assert.Equal("Members", hostWindow.Caption);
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

				Assert.True(ui.UpdateUI(view, 1, 3, call, "Add(1, 2)", false));

				Assert.Equal(call, ui.Range);
				Assert.False(ui.PositionIsWrong);
				// the old text is struck through and an arrow points from the new text's hint to it
				Assert.Contains(view.Adornments, a => a is StrikeThrough && ((StrikeThrough)a).Range == call);
				Assert.Contains(view.Adornments, a => a is ChangeSelectorArrowAdornment);
				// in the editor window the host opened the file in, from the add-in's start
				Control pane = ((VisualStudio.Automation.DocumentWindow)addIn.Host.DTE.ActiveDocument.ActiveWindow).Editor.TextPane;
				Assert.Equal(pane.Handle, view.Handle);
				using (Bitmap bitmap = new Bitmap(pane.Width, pane.Height)) {
					pane.DrawToBitmap(bitmap, new Rectangle(Point.Empty, pane.Size));
					Point struck = view.GetPoint(new SourcePoint(2, 34));
					Assert.NotEqual(bitmap.GetPixel(struck.X, struck.Y + 1).ToArgb(), bitmap.GetPixel(struck.X, struck.Y + view.LineHeight / 2).ToArgb());
				}
				TextChangvalteVelPanel panel = Application.OpenForms.OfType<TextChangvalteVelPanel>().Single(p => p.Visible);
				Assert.Equal(1, panel.Number);
				Assert.Equal(3, panel.Count);
				Assert.Equal(ButtonState.Disabled, panel.GetButtonState(ControlButton.PrevCall));
				Assert.Equal(ButtonState.Normal, panel.GetButtonState(ControlButton.NextCall));
				MessageHintBase hint = Application.OpenForms.OfType<MessageHintBase>().Single(h => h.Visible && h.Text == "Add(1, 2)");
				// the hint stands below the replaced line
				Assert.Equal(view.ToScreenPoint(view.GetPoint(call.Start)).Y + view.LineHeight + 5, hint.Location.Y);

				panel.PerformClick(ControlButton.Replace);
				panel.PerformClick(ControlButton.PrevCall);
				panel.PerformClick(ControlButton.NextCall);
				panel.PerformClick(ControlButton.Stop);
				// the panel's stop cancels the review; previous is disabled on the first replacement
				Assert.Equal(new[] { "accepted", "next", "cancelled" }, events);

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
				ui.Suspended += delegate { ui.Suspend(); };
				ui.Resumed += delegate { ui.Resume(); };
				ui.UpdateUI(view, 1, 3, new SourceRange(2, 23, 2, 32), "Add(1, 2)", false);
				TextChangvalteVelPanel panel = Application.OpenForms.OfType<TextChangvalteVelPanel>().Single(p => p.Visible);

				panel.PerformClick(ControlButton.Suspend);

				Assert.False(panel.Visible);
				Assert.DoesNotContain(view.Adornments, a => a is StrikeThrough);
				// the resume dialog stands at the top right of the host's main window
				Form mainWindow = (Form)Control.FromHandle(Facade.IDE.Handle);
				Assert.Same(addIn.Host.DTE.HostMainWindow.Form, mainWindow);
				ResumeDialog dialog = Application.OpenForms.OfType<ResumeDialog>().Single(d => d.Visible);
				Assert.Equal(new Point(mainWindow.Bounds.Right - 10 - dialog.Width, mainWindow.Bounds.Top + 30), dialog.Location);

				// the user edits inside the replaced text meanwhile: its end moves, its start stays
				Facade.TextBuffers.Active.SetText(new SourceRange(2, 28, 2, 28), "0");
				dialog.OnResumed();

				Assert.Equal(new SourceRange(2, 23, 2, 33), ui.Range);
				Assert.Contains(view.Adornments, a => a is StrikeThrough && ((StrikeThrough)a).Range == ui.Range);
				Assert.True(dialog.IsDisposed || !dialog.Visible);
				ui.HideUI();
			}
		}
	}
}
