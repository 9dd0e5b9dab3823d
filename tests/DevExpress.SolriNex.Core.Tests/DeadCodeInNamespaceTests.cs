/*
 * Runs the add-in's Dead Code provider over a single C# or Visual Basic file of a fresh project
 * and checks which declarations it reports as unused, by turning each issue's range back into the
 * source text it points at.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class DeadCodeInNamespaceTests {
		// The issues the add-in's "Dead Code" provider finds in the one file of a project.
		static List<CodeIssue> DeadCodeIssues(string project, string fileName, string text) {
			using (AddIn addIn = new AddIn(project, "<Project Sdk=\"Microsoft.NET.Sdk\" />\n", fileName, text)) {
				CodeIssueProvider provider = (CodeIssueProvider)Assert.Single(Facade.PlugInExtensions.Find("CodeIssue", "Dead Code"));
				SourceFile file = Facade.Source.ActiveSolution.FindSourceFile(addIn.PathOf(fileName));
				Facade.Source.ActiveSolution.CompleteElementIfNeeded(file);
				CheckCodeIssuesEventArgs ea = new CheckCodeIssuesEventArgs(provider, file);

				provider.RaiseCheckCodeIssues(ea);
				return ea.Issues;
			}
		}

		[Fact]
		public void AnUnusedLocalAndParameterAreFoundInAClassOfANamespace() {
			const string Calc = "namespace Demo {\n\tclass Calc {\n\t\tpublic int Add(int a, int b) {\n\t\t\tint temp = 0;\n\t\t\treturn a + Twice(b, 1);\n\t\t}\n\t\tint Twice(int x, int y) { return x * 2; }\n\t}\n}\n";
			List<CodeIssue> issues = DeadCodeIssues("Demo.csproj", "Calc.cs", Calc);

			string[] lines = Calc.Split('\n');
			// Offsets are 1-based with exclusive ends: temp in "\t\t\tint temp = 0;" spans columns
			// 8 to 12, so Substring(7, 4) yields temp.
			List<string> found = issues.ConvertAll(issue => issue.Message + ": " + lines[issue.Range.Start.Line - 1].Substring(issue.Range.Start.Offset - 1, issue.Range.End.Offset - issue.Range.Start.Offset));
			// x is used in Twice's body and b in Add's, so only temp and y are expected, in source
			// order.
			Assert.Equal(new[] { "Unused declaration: temp", "Unused parameter: y" }, found.ToArray());
		}

		[Fact]
		public void BasicAccessorsUseTheirFieldAndFunctionAndPrivatesAreFound() {
			const string Store = "Namespace Demo\n\tClass Store\n\t\tDim count As Integer\n\t\tPrivate spare As Integer\n\t\tProperty Total As Integer\n\t\t\tGet\n\t\t\t\tDim temp As Integer = 0\n\t\t\t\tReturn count\n\t\t\tEnd Get\n\t\t\tSet(value As Integer)\n\t\t\t\tSave(value)\n\t\t\tEnd Set\n\t\tEnd Property\n\t\tPrivate Function Save(amount As Integer) As Integer\n\t\t\tReturn amount\n\t\tEnd Function\n\t\tPrivate Sub Unused()\n\t\tEnd Sub\n\tEnd Class\nEnd Namespace\n";
			List<CodeIssue> issues = DeadCodeIssues("Demo.vbproj", "Store.vb", Store);

			string[] lines = Store.Split('\n');
			// Here only the start line is used, trimmed, so each issue is shown by its whole
			// declaration line.
			List<string> found = issues.ConvertAll(issue => issue.Message + ": " + lines[issue.Range.Start.Line - 1].Trim());
			// count is read in Get and Save is called from Set, so spare, temp and Sub Unused are
			// the ones expected.
			Assert.Equal(new[] { "Unused declaration: Private spare As Integer", "Unused declaration: Dim temp As Integer = 0", "Unused member: Private Sub Unused()" }, found.ToArray());
		}
	}
}
