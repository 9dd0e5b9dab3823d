/*
 * Drives the add-in's editor through its host in three tests. The first writes the Fonts and
 * Colors storage and reads it back through the core's settings. The second undoes a two-file
 * change that has a later edit on top, answering the confirmation box from a timer. The third
 * waits on idle events until closing both files frees their locked buffers. Answer and Pump run
 * window messages so that modal boxes and idle timers can fire inside a test, and TextOf folds
 * line ends so results match the string constants.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.SolriNex.Core.Replacement;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.TextBuffers;
using Microsoft.VisualStudio.Shell.Interop;
using VisualStudio;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class EditorJobsTests {
		const string ClassA = "class A {\n\tvoid M() { }\n}\n";

		/// <summary>The user answers the next message box (from a timer, inside the box's own loop); its text is kept.</summary>
		static Timer Answer(DialogResult answer, List<string> messages) {
			// A 50 ms timer is used because the message box blocks the test thread in its own
			// loop; that loop still dispatches timer ticks, so the answer arrives from inside it.
			Timer timer = new Timer { Interval = 50 };
			timer.Tick += delegate {
				// Works over a snapshot of the open forms, since answering closes a form while the
				// loop runs; a form counts as a message box when its class is nested in
				// MessageBox.
				foreach (Form form in System.Linq.Enumerable.ToArray(System.Linq.Enumerable.Cast<Form>(Application.OpenForms)))
					if (form.Visible && form.GetType().DeclaringType == typeof(MessageBox)) {
						// Stopped before answering so each timer answers one box only; each undo
						// step below makes its own timer.
						timer.Stop();
						// The box's text is read from the non-public field when a field of that
						// name exists, and from the window title otherwise.
						FieldInfo text = form.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic);
						messages.Add(text == null ? form.Text : (string)text.GetValue(form));
						form.DialogResult = answer;
					}
			};
			timer.Start();
			return timer;
		}
		static string TextOf(AddIn addIn, string file) {
			// Line ends are folded to \n so the buffer text can be compared with the constants,
			// which use \n.
			return ((TextBuffer)Facade.TextBuffers[addIn.PathOf(file)]).Text.Replace("\r\n", "\n");
		}

		[Fact]
		public void TheEditorsFontsAndColorsAreTheHostsTextEditorCategoryAsTheUserSetIt() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				// the user's choice on the host's Fonts and Colors page
				IVsFontAndColorStorage storage = addIn.Host.FontAndColorStorage;
				Guid editor = FontsAndColors.TextEditorCategory;
				// The category is opened with its defaults loaded, so GetItem returns the current
				// Keyword entry, which is then changed and written back.
				storage.OpenCategory(ref editor, (uint)__FCSTORAGEFLAGS.FCSF_LOADDEFAULTS);
				ColorableItemInfo[] keyword = new ColorableItemInfo[1];
				storage.GetItem("Keyword", keyword);
				keyword[0].crForeground = (uint)ColorTranslator.ToWin32(Color.DarkOrange);
				keyword[0].dwFontFlags = (uint)FontAndColorFlags.Bold;
				storage.SetItem("Keyword", keyword);
				storage.SetFont(new[] { new FontInfo { bstrFaceName = "Consolas", wPointSize = 14, iCharSet = 1 } });
				storage.CloseCategory();

				// The core's settings must reflect the writes above right after CloseCategory,
				// with no further call.
				Assert.Equal(Color.DarkOrange.ToArgb(), Facade.VSSettings.Keyword.ForegroundColor.ToArgb());
				Assert.True(Facade.VSSettings.Keyword.IsBold);
				// its background is the plain text's (the page's "Automatic")
				Assert.Equal(Color.White.ToArgb(), Facade.VSSettings.Keyword.BackgroundColor.ToArgb());
				// Items not set above keep their defaults: the selected text's background and a
				// comment that is not bold.
				Assert.Equal(Color.FromArgb(51, 153, 255).ToArgb(), Facade.VSSettings.SelectedText.BackgroundColor.ToArgb());
				Assert.False(Facade.VSSettings.Comment.IsBold);
				using (Font font = Facade.VSSettings.Font)
					Assert.Equal(14, font.SizeInPoints);
			}
		}

		[Fact]
		public void UndoingAChangeOfTwoFilesUnderALaterEditAsksAndThenUndoesItInBoth() {
			using (AddIn addIn = new AddIn("A.cs", ClassA, "B.cs", "class B : A { }\n")) {
				addIn.Open("A.cs");
				addIn.Open("B.cs");
				FileChangeCollection rename = new FileChangeCollection();
				// Columns are 1-based and the end is exclusive: 7 to 8 on "class A {" covers the
				// letter A, and 11 to 12 on "class B : A { }" covers the A after the colon; both
				// become Base.
				rename.Add(new FileChange(addIn.PathOf("A.cs"), new SourceRange(1, 7, 1, 8), "Base"));
				rename.Add(new FileChange(addIn.PathOf("B.cs"), new SourceRange(1, 11, 1, 12), "Base"));
				rename.Apply();
				// B is edited again after the change of both files
				Facade.TextBuffers[addIn.PathOf("B.cs")].SetText(new SourceRange(1, 1, 1, 1), "// B\n");
				// A is made active again so that Edit.Undo acts on its stack, where the two-file
				// change is the latest action.
				addIn.Open("A.cs");
				List<string> messages = new List<string>(), undone = new List<string>();
				UndoRedoActionExecutedEventHandler handler = delegate(UndoRedoActionExecutedEventArgs ea) { undone.Add(ea.Description); };
				EventNexus.UndoActionExecuted += handler;
				try {
					// Answering No must leave both files as they are and raise no undo event.
					using (Answer(DialogResult.No, messages))
						addIn.Host.DTE.ExecuteCommand("Edit.Undo", string.Empty);
					Assert.Equal("class Base {", TextOf(addIn, "A.cs").Substring(0, 12));
					Assert.Empty(undone);

					using (Answer(DialogResult.Yes, messages))
						addIn.Host.DTE.ExecuteCommand("Edit.Undo", string.Empty);
				}
				finally {
					EventNexus.UndoActionExecuted -= handler;
				}
				// Two boxes were answered; the second one's text is the warning, and the single
				// undo event names the two-file action.
				Assert.Equal(2, messages.Count);
				Assert.Equal("Performing undo may lose changes in some files. Would you like to continue?", messages[1]);
				Assert.Equal(new[] { "Multi file change" }, undone);
				Assert.Equal(ClassA, TextOf(addIn, "A.cs"));
				// B's later edit is gone as well, so B is back to its first text.
				Assert.Equal("class B : A { }\n", TextOf(addIn, "B.cs"));
				// the host redoes the change in the active file
				addIn.Host.DTE.ExecuteCommand("Edit.Redo", string.Empty);
				Assert.Equal("class Base {", TextOf(addIn, "A.cs").Substring(0, 12));
			}
		}

		/// <summary>Runs the window messages (the idle timer's among them) until the condition holds, for at most 5 s.</summary>
		static void Pump(Func<bool> until) {
			// The loop ends on the condition or after 5 s, whichever comes first; it does not fail
			// on a timeout, so the asserts that follow catch a condition that never held.
			DateTime end = DateTime.Now.AddSeconds(5);
			while (!until() && DateTime.Now < end) {
				// DoEvents dispatches the idle timer's messages on this thread; the 10 ms sleep
				// keeps the loop from spinning.
				Application.DoEvents();
				System.Threading.Thread.Sleep(10);
			}
		}

		[Fact]
		public void WhenTheEditorIsIdleAChangeOfTwoFilesIsLetGoOnceBothAreClosedAndTheirBuffersAreUnlocked() {
			using (AddIn addIn = new AddIn("A.cs", ClassA, "B.cs", "class B : A { }\n")) {
				addIn.Open("A.cs");
				addIn.Open("B.cs");
				FileChangeCollection rename = new FileChangeCollection();
				rename.Add(new FileChange(addIn.PathOf("A.cs"), new SourceRange(1, 7, 1, 8), "Base"));
				rename.Add(new FileChange(addIn.PathOf("B.cs"), new SourceRange(1, 11, 1, 12), "Base"));
				rename.Apply();
				TextBuffer a = (TextBuffer)Facade.TextBuffers[addIn.PathOf("A.cs")], b = (TextBuffer)Facade.TextBuffers[addIn.PathOf("B.cs")];
				// Applying the change locks both buffers.
				Assert.True(a.IsLocked && b.IsLocked);
				int idle = 0;
				EditorIdleEventHandler count = delegate(EditorIdleEventArgs ea) { idle++; };
				EventNexus.EditorIdle += count;
				try {
					// A still shows the change: the idle editor keeps it
					addIn.Host.DTE.Documents.Item(addIn.PathOf("B.cs")).Close(EnvDTE.vsSaveChanges.vsSaveChangesNo);
					Pump(() => idle > 0);
					// Closing B gives exactly one idle event, and both buffers stay locked while A
					// is still open.
					Assert.Equal(1, idle);
					Assert.True(a.IsLocked && b.IsLocked);

					addIn.Host.DTE.Documents.Item(addIn.PathOf("A.cs")).Close(EnvDTE.vsSaveChanges.vsSaveChangesNo);
					Pump(() => idle > 1);
				}
				finally {
					EventNexus.EditorIdle -= count;
				}
				// After A closes and a second idle event has run, both locks are released.
				Assert.False(a.IsLocked);
				Assert.False(b.IsLocked);
			}
		}
	}
}
