/*
 * Checks that a change made through VisibilityChanger is parsed again and that the
 * language-element decorator then runs anew, reporting the method's new visibility.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using Xunit;
using SolriNexFacade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Gdi.Tests {
	public class ParseTests {
		[Fact]
		public void AfterAVisibilityChangeIsParsedTheLanguageElementDecoratorDecoratesTheChangedMethodAnew() {
			List<string> decorated = new List<string>();
			DecorateLanguageElementEventHandler decorate = delegate(object sender, DecorateLanguageElementEventArgs ea) {
				Method method = ea.LanguageElement as Method;
				if (method != null)
					decorated.Add(method.Visibility + " " + method.Name);
			};
			EventNexus.DecorateLanguageElement += decorate;
			try {
				using (AddIn addIn = new AddIn("A.cs", "class A {\n    int F() { return 1; }\n}\n"))
				using (EditorWindow window = new EditorWindow(3)) {
					TextView view = SolriNexFacade.TextViews.CreateNewTextView(window);
					SourceFile file = (SourceFile)view.TextDocument.FileNode;
					view.Activate();
					// F has no modifier, so C# gives it private visibility, and the first
					// activation reports it as Private.
					Assert.Equal(new[] { "Private F" }, decorated);
					decorated.Clear();

					Method f = null;
					// Keeps the last Method found; the text declares only F.
					foreach (LanguageElement element in file.AllDescendants())
						if (element is Method)
							f = (Method)element;
					new VisibilityChanger().ChangeVisibility(f, MemberVisibility.Public);

					// After the change, only the changed method's new state is reported, and no
					// second Private entry appears.
					Assert.Equal(new[] { "Public F" }, decorated);
				}
			}
			finally {
				EventNexus.DecorateLanguageElement -= decorate;
			}
		}
	}
}
