using System.IO;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Gdi.TextViews;
using VisualStudio.Automation;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.VSCore90.Tests {
	public class TextViewTests {
		[Fact]
		public void TheEditorWindowOfADocumentTheHostOpensGetsTheClassicEditorsView() {
			using (AddIn addIn = new AddIn()) {
				string path = Path.Combine(addIn.Folder, "Orders.cs");
				File.WriteAllText(path, "class Orders {\n\tint Total() { return 3; }\n}\n");
				DocumentWindow window = (DocumentWindow)addIn.Host.DTE.Documents.Open(path, "Auto", false).ActiveWindow;

				// the editor window the host made and activated for the document has the add-in's view, made once
				TextView view = Facade.Documents.ActiveTextView;

				Assert.IsType<GdiTextView>(view);
				Assert.Same(view, Facade.TextViews.CreateNewTextView(window.TextView));
				Assert.Equal(path, view.TextDocument.FullName);
				Assert.Equal(window.Editor.TextPane.Handle, view.Handle);
				// its lines and points are the window's: a tab is four columns of the editor font
				int lineHeight = window.Editor.TextPane.Font.Height;
				Assert.Equal(lineHeight, view.LineHeight);
				Assert.Equal(window.Editor.TextPane.ClientSize.Height / lineHeight, view.VisibleLineCount);
				Assert.Equal(view.GetPoint(new SourcePoint(2, 1)).X + 4 * view.ColumnWidth, view.GetPoint(new SourcePoint(2, 2)).X);
				Assert.Equal(lineHeight, view.GetPoint(new SourcePoint(2, 1)).Y - view.GetPoint(new SourcePoint(1, 1)).Y);
			}
		}
	}
}
