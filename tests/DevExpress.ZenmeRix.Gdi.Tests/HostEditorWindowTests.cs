/*
 * Checks that the view the host made when the document opened, not one made with
 * CreateNewTextView, is kept across document switches and paints previews into the host's own
 * editor pane.
 */
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using VisualStudio.Automation;
using Xunit;
using SolriNexFacade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Gdi.Tests {
	public class HostEditorWindowTests {
		[Fact]
		public void APreviewDrawsInTheEditorWindowTheHostActivatedWithNoViewMadeByHand() {
			using (AddIn addIn = new AddIn("A.cs", "class A {\n    int x = 1;\n}\n")) {
				File.WriteAllText(Path.Combine(addIn.Folder, "B.cs"), "class B { }\n");
				EnvDTE.Document a = addIn.Host.DTE.ActiveDocument;
				TextView viewOfA = SolriNexFacade.Documents.ActiveTextView;
				addIn.Host.DTE.Documents.Open(Path.Combine(addIn.Folder, "B.cs"), "Auto", false);
				// Opening B makes its view the active one, so A's view is no longer active.
				Assert.NotSame(viewOfA, SolriNexFacade.Documents.ActiveTextView);
				a.Activate();

				// activated again, A's window keeps the view made as it opened
				TextView view = SolriNexFacade.Documents.ActiveTextView;
				Assert.Same(viewOfA, view);
				Control pane = ((DocumentWindow)a.ActiveWindow).Editor.TextPane;
				// Sharing one window handle means the view draws into the very pane that the
				// host's window owns.
				Assert.Equal(pane.Handle, view.Handle);
				PreviewPainter preview = new PreviewPainter();
				preview.AddPreviewForChange(view, new SourceRange(2, 5, 2, 8), string.Empty);
				preview.ShowPreview(view);
				using (Bitmap bitmap = new Bitmap(pane.Width, pane.Height)) {
					pane.DrawToBitmap(bitmap, new Rectangle(Point.Empty, pane.Size));
					// "int" is struck through: the middle of its line is red, its top is not
					Point start = view.GetPoint(new SourcePoint(2, 6));
					Assert.True(GdiTests.IsRed(bitmap.GetPixel(start.X, start.Y + view.LineHeight / 2)));
					Assert.False(GdiTests.IsRed(bitmap.GetPixel(start.X, start.Y + 1)));
				}
			}
		}
	}
}
