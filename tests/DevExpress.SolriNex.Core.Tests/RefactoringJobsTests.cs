/*
 * Runs two refactoring services on real C# text: the visibility changer on a class with an
 * override chain, and the dead-code issue provider on a class with unused declarations. Find<T>
 * picks a parsed element from the active document by its type, its name and its parent's name.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class RefactoringJobsTests {
		const string Project = "<Project Sdk=\"Microsoft.NET.Sdk\" />\n";

		static T Find<T>(string typeName, string name) where T : LanguageElement {
			// Searches the active document only and returns null when no element matches.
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
				// Circle.Draw and the Shape.Draw it overrides are the two elements that a change
				// to Draw rewrites.
				Assert.Equal(2, changer.GetElementsEligibleForChange(draw).Length);

				changer.ChangeVisibility(draw, MemberVisibility.Public);
				changer.ChangeVisibility(Find<Method>("Shape", "Move"), MemberVisibility.Internal);
				// Size becomes private as a whole, and the expected text drops its setter's
				// private modifier, since C# does not let an accessor repeat the property's own
				// level.
				changer.ChangeVisibility(Find<Property>("Shape", "Size"), MemberVisibility.Private);

				TextBuffer buffer = (TextBuffer)Facade.TextBuffers.Active;
				Assert.Equal("class Shape {\n\tpublic virtual void Draw() { }\n\tinternal void Move() { }\n\tprivate int Size { get; set; }\n}\nclass Circle : Shape {\n\tpublic override void Draw() { }\n}\n", buffer.Text.Replace("\r\n", "\n"));
				// Three calls give three undo actions; GetUndoActions(1)[0] is expected to be the
				// latest, the change to private.
				Assert.Equal(3, buffer.UndoManager.UndoCount);
				Assert.Equal("Change Visibility to private", buffer.UndoManager.GetUndoActions(1)[0].Description);
			}
		}
	
		[Fact]
		public void DeadCodeIsFoundInRealSource() {
			const string Calc = "class Calc {\n\tint _unused;\n\tint _used;\n\tpublic int Add(int a, int b) {\n\t\tint temp = 0;\n\t\tforeach (int i in new int[0]) { }\n\t\treturn a + _used + Twice(b, 1);\n\t}\n\tint Twice(int x, int y) { return x * 2; }\n\tvoid Never() { Never(); }\n\tpublic override string ToString() { return Format(); }\n\tstring Format() { return \"Calc\"; }\n}\n";
			using (AddIn addIn = new AddIn("Demo.csproj", Project, "Calc.cs", Calc)) {
				CodeIssueProvider provider = (CodeIssueProvider)Assert.Single(Facade.PlugInExtensions.Find("CodeIssue", "Dead Code"));
				SourceFile file = Facade.Source.ActiveSolution.FindSourceFile(addIn.PathOf("Calc.cs"));
				Facade.Source.ActiveSolution.CompleteElementIfNeeded(file);
				CheckCodeIssuesEventArgs ea = new CheckCodeIssuesEventArgs(provider, file);

				provider.RaiseCheckCodeIssues(ea);

				// Issue ranges are 1-based: on "\tint _unused;" the name starts at offset 6 and
				// ends at 13, so Substring(5, 7) yields _unused.
				string[] lines = Calc.Split('\n');
				List<string> found = ea.Issues.ConvertAll(delegate(CodeIssue issue) {
					return issue.Type + " " + issue.Message + ": " + lines[issue.Range.Start.Line - 1].Substring(issue.Range.Start.Offset - 1, issue.Range.End.Offset - issue.Range.Start.Offset);
				});
				// Used items are not reported: Add uses _used and Twice, ToString uses Format, and
				// the foreach variable i is left out. Never counts as unused although it calls
				// itself.
				Assert.Equal(new string[] { "DeadCode Unused declaration: _unused", "DeadCode Unused declaration: temp", "DeadCode Unused parameter: y", "DeadCode Unused member: Never" }, found.ToArray());
			}
		}
	}
}
