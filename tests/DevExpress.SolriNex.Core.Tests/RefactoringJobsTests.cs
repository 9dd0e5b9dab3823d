using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class RefactoringJobsTests {
		const string Project = "<Project Sdk=\"Microsoft.NET.Sdk\" />\n";

		static T Find<T>(string typeName, string name) where T : LanguageElement {
			SourceFile file = (SourceFile)Facade.Documents.ActiveTextDocument.FileNode;
			foreach (LanguageElement element in file.AllDescendants())
				if (element is T && element.Name == name && element.Parent != null && element.Parent.Name == typeName)
					return (T)element;
			return null;
		}

		[Fact]
		public void ChangingAVisibilityRewritesTheModifiersOfTheDeclarationAndItsOverrideChain() {
			const string Shapes = "class Shape {\n\tprotected virtual void Draw() { }\n\tvoid Move() { }\n\tpublic int Size { get; private set; }\n}\nclass Circle : Shape {\n\tprotected override void Draw() { }\n}\n";
			using (AddIn addIn = new AddIn("Demo.csproj", Project, "Shapes.cs", Shapes)) {
				addIn.Open("Shapes.cs");
				VisibilityChanger changer = new VisibilityChanger();
				Method draw = Find<Method>("Circle", "Draw");
				Assert.Equal(2, changer.GetElementsEligibleForChange(draw).Length);

				changer.ChangeVisibility(draw, MemberVisibility.Public);
				changer.ChangeVisibility(Find<Method>("Shape", "Move"), MemberVisibility.Internal);
				changer.ChangeVisibility(Find<Property>("Shape", "Size"), MemberVisibility.Private);

				TextBuffer buffer = (TextBuffer)Facade.TextBuffers.Active;
				Assert.Equal("class Shape {\n\tpublic virtual void Draw() { }\n\tinternal void Move() { }\n\tprivate int Size { get; set; }\n}\nclass Circle : Shape {\n\tpublic override void Draw() { }\n}\n", buffer.Text.Replace("\r\n", "\n"));
				Assert.Equal(3, buffer.UndoManager.UndoCount);
				Assert.Equal("Change Visibility to private", buffer.UndoManager.GetUndoActions(1)[0].Description);
			}
		}
	}
}
