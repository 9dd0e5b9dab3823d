using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Wpf.TextViews;
using VisualStudio.Automation;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class TextViewTests {
		[Fact]
		public void TheEditorWindowOfADocumentTheHostOpensGetsTheWpfEditorsView() {
			using (AddIn addIn = new AddIn("Orders.cs", "class Orders {\n\tint Total() { return 3; }\n}\n")) {
				DocumentWindow window = (DocumentWindow)addIn.Open("Orders.cs").ActiveWindow;

				// the host's part: the view of the editor window it made for the document is handed to the add-in
				TextView view = Facade.TextViews.CreateNewTextView(window.TextView);

				WpfTextView wpfView = Assert.IsType<WpfTextView>(view);
				// the host's editor window is no WPF view
				Assert.Null(wpfView.VsWpfTextView);
				Assert.Same(window.TextView, view.VsTextView);
				Assert.Equal(addIn.PathOf("Orders.cs"), view.TextDocument.FullName);
				Assert.Same(view, Facade.TextViews.Find(window.Editor.TextPane.Handle));
				Assert.Same(view, Facade.TextViews.CreateNewTextView(window.TextView));
			}
		}
		[Fact]
		public void TheEditorWindowTheHostActivatesGetsTheWpfEditorsView() {
			using (AddIn addIn = new AddIn("A.cs", "class A { }\n", "B.cs", "class B { }\n")) {
				EnvDTE.Document a = addIn.Open("A.cs");
				addIn.Open("B.cs");
				a.Activate();

				// the host's window events made the add-in's view of the window brought to the front
				WpfTextView view = Assert.IsType<WpfTextView>(Facade.Documents.ActiveTextView);
				Assert.Same(((DocumentWindow)a.ActiveWindow).TextView, view.VsTextView);
				Assert.Equal(addIn.PathOf("A.cs"), view.TextDocument.FullName);
			}
		}
	}
}
