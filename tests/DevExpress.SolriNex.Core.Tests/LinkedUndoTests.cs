/*
 * Checks that a change spanning two open files acts as one step on the host's undo and redo
 * stacks. Renaming Report to Summary in both files is undone by one Edit.Undo and brought back by
 * one Edit.Redo.
 */
using DevExpress.SolriNex.Core.Replacement;
using DevExpress.SolriNex.StructuralParser;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class LinkedUndoTests {
		const string Program = "class Program {\n\tstatic void Main() { new Report(); }\n}\n", Report = "class Report { }\n";
		static string TextOf(AddIn addIn, string file) {
			return ((TextBuffer)Facade.TextBuffers[addIn.PathOf(file)]).Text.Replace("\r\n", "\n");
		}

		[Fact]
		public void OneUndoUndoesAChangeOfTwoFilesInBothAndOneRedoRedoesIt() {
			using (AddIn addIn = new AddIn("Program.cs", Program, "Report.cs", Report)) {
				addIn.Open("Report.cs");
				addIn.Open("Program.cs");
				FileChangeCollection rename = new FileChangeCollection();
				rename.Add(new FileChange(addIn.PathOf("Program.cs"), new SourceRange(2, 27, 2, 33), "Summary"));
				rename.Add(new FileChange(addIn.PathOf("Report.cs"), new SourceRange(1, 7, 1, 13), "Summary"));
				rename.Apply();
				Assert.Equal("class Summary { }\n", TextOf(addIn, "Report.cs"));

				addIn.Host.DTE.ExecuteCommand("Edit.Undo", string.Empty);
				Assert.Equal(Program, TextOf(addIn, "Program.cs"));
				Assert.Equal(Report, TextOf(addIn, "Report.cs"));

				addIn.Host.DTE.ExecuteCommand("Edit.Redo", string.Empty);
				Assert.Equal(Program.Replace("Report", "Summary"), TextOf(addIn, "Program.cs"));
				Assert.Equal("class Summary { }\n", TextOf(addIn, "Report.cs"));
			}
		}
	}
}
