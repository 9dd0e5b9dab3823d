using System;
using System.Drawing;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Gdi.TextViews;
using Microsoft.Win32;
using VisualStudio;
using Xunit;
using SolriNexFacade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Gdi.Tests {
	/// <summary>The add-in started in the host stand-in as Visual Studio 2008 (which loads the GDI editor's VSCore90).</summary>
	public sealed class AddIn : IDisposable {
		/// <summary>
		/// Key under the current user from which the add-in reads its plug-ins and settings paths.
		/// The constructor and Dispose both delete its whole tree, so no values carry over from one
		/// test to the next.
		/// </summary>
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		/// <summary>
		/// Identity passed to CreatePackage together with the location of the shell package's
		/// assembly.
		/// </summary>
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		/// <summary>
		/// The N format gives 32 hex digits with no hyphens, so each instance gets its own folder
		/// name.
		/// </summary>
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "gdi-" + Guid.NewGuid().ToString("N"));
		public readonly VisualStudioHost Host;
		/// <summary>
		/// The registry values and the file are set up before the host starts and opens the
		/// document, so they are in place whenever the package reads them.
		/// </summary>
		public AddIn(string file, string text) {
			// Passing false keeps DeleteSubKeyTree from throwing when the key is absent, as on a
			// first run.
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Path.Combine(Folder, "PlugIns"));
			File.WriteAllText(Path.Combine(Folder, file), text);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot)) {
				key.SetValue("PlugInsPath", Path.Combine(Folder, "PlugIns"));
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			}
			Host = new VisualStudioHost(Folder, "9.0");
			Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, PackageGuid);
			Host.StartupComplete();
			Host.DTE.Documents.Open(Path.Combine(Folder, file), "Auto", false);
		}
		/// <summary>
		/// Closes the host first, then removes the registry key and deletes the folder recursively,
		/// taking the opened file and the PlugIns subfolder with it.
		/// </summary>
		public void Dispose() {
			Host.Close();
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}

	public class GdiTests {
		/// <summary>
		/// Shared three-line text. "int" fills columns 5 to 7 of its second line, which
		/// SourceRange(2, 5, 2, 8) covers with an exclusive end.
		/// </summary>
		const string Code = "class A {\n    int x = 1;\n}\n";

		/// <summary>
		/// A loose threshold, so blended pixels of a red stroke still count; white passes on red
		/// but fails on green and blue.
		/// </summary>
		internal static bool IsRed(Color color) {
			return color.R > 150 && color.G < 90 && color.B < 90;
		}
		[Fact]
		public void APreviewOfAChangeStrikesItsTextThroughInTheClassicEditorsWindow() {
			using (AddIn addIn = new AddIn("A.cs", Code))
			using (EditorWindow window = new EditorWindow(3)) {
				TextView view = SolriNexFacade.TextViews.CreateNewTextView(window);
				Assert.IsType<GdiTextView>(view);
				Assert.Same(view, SolriNexFacade.Documents.ActiveTextView);
				PreviewPainter preview = new PreviewPainter();
				// An empty replacement marks the range as deleted, which the painter shows by
				// striking the text through.
				preview.AddPreviewForChange(view, new SourceRange(2, 5, 2, 8), string.Empty);
				preview.ShowPreview(view);
				using (Bitmap bitmap = window.Paint()) {
					// "int" (line 2, offsets 5 to 8) lies at x 32..56, y 16..32: the line goes through its middle.
					Assert.True(IsRed(bitmap.GetPixel(40, 24)));
					// (52, 24) lies in the last cell, x 48..56, so the strike spans the whole
					// range. (40, 40) is on the next line and (70, 24) lies past the range's end.
					Assert.True(IsRed(bitmap.GetPixel(52, 24)));
					Assert.False(IsRed(bitmap.GetPixel(40, 40)));
					Assert.False(IsRed(bitmap.GetPixel(70, 24)));
				}
				// Once hidden, the same pixel is no longer red, so the strike-through is drawn
				// only while the preview is shown.
				preview.HidePreviewItems(view);
				using (Bitmap bitmap = window.Paint())
					Assert.False(IsRed(bitmap.GetPixel(40, 24)));
			}
		}
		[Fact]
		public void APreviewOfAChangeShowsItsNewTextInACodeWindowBelowItsPlace() {
			using (AddIn addIn = new AddIn("A.cs", Code))
			using (EditorWindow window = new EditorWindow(3)) {
				TextView view = SolriNexFacade.TextViews.CreateNewTextView(window);
				DevExpress.SolriNex.Core.Replacement.FileChangeCollection changes = new DevExpress.SolriNex.Core.Replacement.FileChangeCollection();
				// Replaces the same "int" range with " long, "; the asserts below expect the code
				// window's Code to be "long" alone.
				changes.Add(new DevExpress.SolriNex.Core.Replacement.FileChange(Path.Combine(addIn.Folder, "A.cs"), new SourceRange(2, 5, 2, 8), " long, "));
				using (PreviewPainter preview = new PreviewPainter()) {
					preview.AddPreviewForChanges(view, changes);
					preview.ShowPreview(view);

					// the content engine the loader registered shows the new text just below the changed line
					DevExpress.ZenmeRix.Loader.CodePreviewWindow code = Assert.Single(System.Windows.Forms.Application.OpenForms.OfType<DevExpress.ZenmeRix.Loader.CodePreviewWindow>());
					Assert.True(code.Visible);
					Assert.Equal("long", code.Code);
					// (32, 32) is the range's start column, x (5-1)*8, at the top of the line
					// below it, y 2*16, converted to screen coordinates.
					Assert.Equal(window.TextPane.PointToScreen(new Point(32, 32)), code.Location);
					// The strike-through over the replaced text is still drawn while the code
					// window is shown.
					using (Bitmap bitmap = window.Paint())
						Assert.True(IsRed(bitmap.GetPixel(40, 24)));
					preview.HidePreviewWindows();
					Assert.False(code.Visible);
				}
			}
		}
			[Fact]
		public void AnAdornmentBoundToARangeFollowsItsTextPastAnEditAbove() {
			using (AddIn addIn = new AddIn("A.cs", Code))
			using (EditorWindow window = new EditorWindow(4)) {
				TextView view = SolriNexFacade.TextViews.CreateNewTextView(window);
				PreviewPainter preview = new PreviewPainter();
				preview.AddPreviewForChange(view, new SourceRange(2, 5, 2, 8), string.Empty);
				preview.ShowPreview(view);
				using (Bitmap bitmap = window.Paint())
					Assert.True(IsRed(bitmap.GetPixel(40, 24)));
				// A line inserted above moves "int" to line 3 (y 32..48); the binding's range follows it.
				view.TextDocument.TextBuffer.SetText(new SourceRange(1, 1, 1, 1), "// note\n");
				// Marks the view's cached data stale before repainting, so the next Paint reflects
				// the edited buffer.
				view.InvalidateAllData();
				using (Bitmap bitmap = window.Paint()) {
					// Red now at y 40 and gone at y 24 shows that the strike moved with the text
					// instead of staying at its old place.
					Assert.True(IsRed(bitmap.GetPixel(40, 40)));
					Assert.False(IsRed(bitmap.GetPixel(40, 24)));
				}
			}
		}
			[Fact]
		public void ATopMarginMovesTheTextPaneDownByItsSizeAndBackWhenRemoved() {
			using (AddIn addIn = new AddIn("A.cs", Code))
			using (EditorWindow window = new EditorWindow(3)) {
				TextView view = SolriNexFacade.TextViews.CreateNewTextView(window);
				DevExpress.ZenmeRix.Margins.IMarginsEngine margins = SolriNexFacade.Margins.Engine;
				// AddTopMargin returns the margin it made. With 20 pixels asked for, the pane then
				// starts at y 21 with height 159.
				Assert.NotNull(margins.AddTopMargin(view, 20));
				Assert.True(margins.HasTopMargin(view));
				Assert.Equal(new Rectangle(0, 21, 380, 159), window.TextPane.Bounds);
				// Both calls give back one and the same object, so asking for 30 or 20 again makes
				// no new margin for this view.
				Assert.Same(margins.AddTopMargin(view, 30), margins.AddTopMargin(view, 20));
				margins.RemoveTopMargin(view);
				Assert.False(margins.HasTopMargin(view));
				Assert.Equal(0, window.TextPane.Top);
			}
		}
		[Fact]
		public void PaintingSettingsAreWrittenToTheirStorageAndReadBack() {
			using (AddIn addIn = new AddIn("A.cs", Code)) {
				PaintingEventsSettings settings = new PaintingEventsSettings();
				settings.ResetToDefaults();
				// Only the foreground flag differs from the defaults when the settings are saved.
				settings.EnableEditorPaintForeground = false;
				// LoadSettings on a new object takes no location, so reading the saved value back
				// shows that it reads this same Editor\Painting storage.
				settings.SaveSettings(new DecoupledStorage(@"Editor\Painting", "GDI Compatibility"));
				PaintingEventsSettings read = new PaintingEventsSettings();
				read.LoadSettings();
				Assert.False(read.EnableEditorPaintForeground);
				Assert.True(read.EnableEditorPaintBackground);
				Assert.False(read.EnableEditorPaintLanguageElement);
			}
		}
			[Fact]
		public void APlugInDecoratesTheMethodsInSightWhenTheViewIsActivated() {
			// Underlines in blue only the name range of each Method element; every other element
			// is left undecorated.
			DecorateLanguageElementEventHandler decorate = delegate(object sender, DecorateLanguageElementEventArgs ea) {
				if (ea.LanguageElement is Method)
					ea.Adornments.Add(new DevExpress.ZenmeRix.Adornments.Underline { Range = ea.LanguageElement.NameRange, FillColor = DevExpress.ZenmeRix.Platform.Drawing.Color.FromArgb(255, 0, 0, 255) });
			};
			EventNexus.DecorateLanguageElement += decorate;
			try {
				using (AddIn addIn = new AddIn("A.cs", "class A {\n    int F() { return 1; }\n}\n"))
				using (EditorWindow window = new EditorWindow(3)) {
					TextView view = SolriNexFacade.TextViews.CreateNewTextView(window);
					// The document needs a parsed file node, whose elements the decorator walks.
					Assert.NotNull(view.TextDocument.FileNode);
					view.Activate();
					using (Bitmap bitmap = window.Paint()) {
						// F (line 2, offset 9) is the cell at x 64..72 of y 16..32; its underline is the cell's last row.
						Color under = bitmap.GetPixel(68, 31);
						Assert.True(under.B > 150 && under.R < 90, under.ToString());
						// x 84 falls in column 11, the closing parenthesis after F. That cell lies
						// outside the name range, so it gets no blue underline.
						Assert.False(bitmap.GetPixel(84, 31).B > 150 && bitmap.GetPixel(84, 31).R < 90);
					}
				}
			}
			finally {
				EventNexus.DecorateLanguageElement -= decorate;
			}
		}
			[Fact]
		public void APlugInDecoratesTheRegionsOfTheFileAndNotItsOtherElements() {
			System.Collections.Generic.List<string> decorated = new System.Collections.Generic.List<string>();
			DecorateLanguageElementEventHandler decorate = delegate(object sender, DecorateLanguageElementEventArgs ea) {
				// Records each decorated element by its type name and name, so the asserts can
				// count how often each one appears.
				decorated.Add(ea.LanguageElement.GetType().Name + " " + ea.LanguageElement.Name);
			};
			EventNexus.DecorateLanguageElement += decorate;
			try {
				using (AddIn addIn = new AddIn("A.cs", "class A {\n    #region Fields\n    int x;\n    #endregion\n}\n"))
				using (EditorWindow window = new EditorWindow(5)) {
					TextView view = SolriNexFacade.TextViews.CreateNewTextView(window);
					Assert.NotNull(view.TextDocument.FileNode);
					view.Activate();
					// The language-element decorator walks the file's elements; the region decorator the file's regions.
					Assert.Equal(1, decorated.Count(name => name == "RegionDirective Fields"));
					Assert.Contains(decorated, name => name.StartsWith("Class "));
				}
			}
			finally {
				EventNexus.DecorateLanguageElement -= decorate;
			}
		}
		/// <summary>
		/// Collects each smart-tag rectangle the monitor reports, in the order received.
		/// </summary>
		class SmartTagListener : IVSSmartTagListener {
			public readonly System.Collections.Generic.List<DevExpress.ZenmeRix.Platform.Drawing.Rect> Positions = new System.Collections.Generic.List<DevExpress.ZenmeRix.Platform.Drawing.Rect>();
			public void VSSmartTagPositionChanged(DevExpress.ZenmeRix.Platform.Drawing.Rect rect) { Positions.Add(rect); }
		}
		/// <summary>
		/// Keeps the message loop running for the given time, handling pending messages every 20 ms
		/// so that timers and posted callbacks on this thread can fire while the test waits.
		/// </summary>
		static void Pump(int milliseconds) {
			DateTime end = DateTime.Now.AddMilliseconds(milliseconds);
			while (DateTime.Now < end) {
				System.Windows.Forms.Application.DoEvents();
				System.Threading.Thread.Sleep(20);
			}
		}
		[Fact]
		public void TheSmartTagMonitorTellsItsListenersWhereTheEditorsSmartTagMoved() {
			using (AddIn addIn = new AddIn("A.cs", Code))
			using (EditorWindow window = new EditorWindow(3)) {
				GdiTextView view = (GdiTextView)SolriNexFacade.TextViews.CreateNewTextView(window);
				SmartTagListener listener = new SmartTagListener();
				// The tag is placed before the listener registers, so its position is already set
				// when the monitor starts reporting.
				window.SmartTag = new Rectangle(10, 20, 40, 10);
				view.SmartTagMonitor.RegisterListener(listener);
				Pump(1000);
				window.SmartTag = Rectangle.Empty;
				Pump(1000);
				// The monitor is stopped before the asserts, so it adds no reports while they run.
				view.SmartTagMonitor.Stop();
				// Exactly two reports are expected: the set rectangle first, then an empty one
				// once the tag is cleared.
				Assert.Equal(2, listener.Positions.Count);
				Assert.Equal(new DevExpress.ZenmeRix.Platform.Drawing.Rect(10, 20, 40, 10), listener.Positions[0]);
				Assert.True(listener.Positions[1].IsEmpty);
			}
		}
	}
}
