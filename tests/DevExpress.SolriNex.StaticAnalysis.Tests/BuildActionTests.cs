/*
 * Writes a throwaway solution into a temporary folder, loads it with the stand-alone file loader,
 * and checks what CanCheck says for each code file. The project removes Draft.cs from compilation
 * and lists it as a None item. Both code files still appear in the solution, but only Note.cs
 * passes CanCheck. The finally block deletes the folder even when loading or an assertion fails.
 */
using System;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.StaticAnalysisTools;
using DevExpress.SolriNex.StaticAnalysisTools.StandAlone;
using DevExpress.SolriNex.StructuralParser;
using Xunit;

namespace DevExpress.SolriNex.StaticAnalysis.Tests {
	public class BuildActionTests {
		[Fact]
		public void ACodeFileTheProjectKeepsAsNoneIsNotChecked() {
			string folder = Path.Combine(Path.GetTempPath(), "buildaction-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(Path.Combine(folder, "Notes"));
			File.WriteAllText(Path.Combine(folder, "Notes.sln"), "Project(\"{FAE04EC0-301F-11D3-BF4B-00C04F79EFBC}\") = \"Notes\", \"Notes\\Notes.csproj\", \"{6B1A8F3E-1C2D-4E5F-9A0B-1C2D3E4F5A6B}\"\nEndProject\n");
			File.WriteAllText(Path.Combine(folder, "Notes", "Notes.csproj"), "<Project Sdk=\"Microsoft.NET.Sdk\">\n  <ItemGroup>\n    <Compile Remove=\"Draft.cs\" />\n    <None Include=\"Draft.cs\" />\n  </ItemGroup>\n</Project>\n");
			File.WriteAllText(Path.Combine(folder, "Notes", "Draft.cs"), "class Draft { }\n");
			File.WriteAllText(Path.Combine(folder, "Notes", "Note.cs"), "class Note { }\n");
			try {
				SolutionElement solution = new DevExpress.ZenmeRix.StandAlone.FileSolutionInfo(Path.Combine(folder, "Notes.sln")).Load(null);
				// Sorting by name fixes the order, with Draft.cs first and Note.cs second, so the
				// expected false and true below line up with those files.
				SourceFile[] files = solution.AllFiles.Cast<SourceFile>().OrderBy(f => f.Name).ToArray();
				Assert.Equal(new[] { "Draft.cs", "Note.cs" }, files.Select(f => Path.GetFileName(f.Name)));
				Assert.Equal(new[] { false, true }, files.Select(f => CodeIssueWorkerEnvironment.CanCheck(new StandAloneUIOptionsImpl(), f)));
			}
			finally {
				Directory.Delete(folder, true);
			}
		}
	}
}
