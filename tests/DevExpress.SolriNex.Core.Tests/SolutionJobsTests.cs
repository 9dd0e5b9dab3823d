/*
 * Exercises the add-in's solution services on the two-project solution that TwoProjects builds
 * through AddIn. Each test changes files, folders or project references through Facade.Solution,
 * then checks both the files on disk and the text of Demo.csproj. Undo units are built by hand for
 * changes already made: calling Do on one reverts its change and returns the unit that reapplies
 * it. The wizard tests launch item wizards into the Demo project and read back the generated file.
 * The last test writes an embedded solution out through TestUtils and expects its cleanup to
 * delete it.
 */
using System;
using System.IO;
using DevExpress.Refactor.Core;
using DevExpress.SolriNex.Interop.OLE.Helpers;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class SolutionJobsTests {
		/// <summary>
		/// Lists A.cs as an explicit Compile item, so the first test can see that entry vanish from
		/// the project text; Project is an empty SDK project used for Lib.
		/// </summary>
		const string ProjectNamingA = "<Project Sdk=\"Microsoft.NET.Sdk\">\n  <ItemGroup>\n    <Compile Include=\"A.cs\" />\n  </ItemGroup>\n</Project>\n";
		const string Project = "<Project Sdk=\"Microsoft.NET.Sdk\" />\n";

		static AddIn TwoProjects() {
			// Arguments alternate relative path and file text: Demo gets A.cs and B.cs, Lib gets
			// L.cs, and only A.cs is named in Demo.csproj.
			return new AddIn("Demo/Demo.csproj", ProjectNamingA, "Demo/A.cs", "class A { }\n", "Demo/B.cs", "class B { }\n", "Lib/Lib.csproj", Project, "Lib/L.cs", "class L { }\n");
		}

		[Fact]
		public void FilesFoldersAndReferencesAreAddedRenamedAndRemovedInTheHostsProjects() {
			using (AddIn addIn = TwoProjects()) {
				SolutionServices solution = Facade.Solution;
				EnvDTE.Project demo = solution.FindEnvDTEProject("Demo");
				// B.cs exists on disk but is not yet an item of Demo, so only the add below makes
				// it one.
				Assert.Null(solution.FindProjectItemByPath(demo, addIn.PathOf("Demo/B.cs")));

				// The steps depend on their order: B.cs must be an item before it can be renamed,
				// and the exclude names C.cs because the rename moved B.cs there.
				solution.AddFileToProject("Demo", addIn.PathOf("Demo/B.cs"));
				solution.RenameFileInProject("Demo", addIn.PathOf("Demo/B.cs"), "C.cs");
				solution.AddDirectoryToProject("Demo", addIn.PathOf("Demo/Sub/"));
				// Excluding drops the item but leaves the file on disk, while removing A.cs below
				// also deletes it, as the File.Exists checks show.
				solution.ExcludeFileFromProject("Demo", addIn.PathOf("Demo/C.cs"));
				solution.RemoveFileFromProject("Demo", addIn.PathOf("Demo/A.cs"));
				// The returned Reference must carry the referenced project's name and have
				// CopyLocal off.
				Reference reference = solution.AddProjectReference("Demo", "Lib");

				Assert.False(File.Exists(addIn.PathOf("Demo/B.cs")));
				Assert.True(File.Exists(addIn.PathOf("Demo/C.cs")));
				Assert.Null(solution.FindProjectItemByPath(demo, addIn.PathOf("Demo/C.cs")));
				Assert.False(File.Exists(addIn.PathOf("Demo/A.cs")));
				Assert.True(solution.ProjectDirectoryIsExist("Demo", addIn.PathOf("Demo/Sub")));
				Assert.Equal("Lib", reference.Name);
				Assert.False(reference.CopyLocal);
				string projectFile = File.ReadAllText(addIn.PathOf("Demo/Demo.csproj"));
				Assert.DoesNotContain("A.cs", projectFile);
				Assert.DoesNotContain("C.cs", projectFile);
				// The folder entry keeps a trailing backslash, and the reference path runs from
				// Demo's folder to Lib's with Windows separators.
				Assert.Contains("<Folder Include=\"Sub\\\" />", projectFile);
				Assert.Contains("<ProjectReference Include=\"..\\Lib\\Lib.csproj\">", projectFile);
			}
		}

		[Fact]
		public void UndoUnitsOfProjectChangesUndoThemAndGiveTheirRedo() {
			using (AddIn addIn = TwoProjects()) {
				SolutionServices solution = Facade.Solution;
				EnvDTE.Project demo = solution.FindEnvDTEProject("Demo");
				// The changes are made first so that the undo units below have something to
				// revert.
				solution.RenameFileInProject("Demo", addIn.PathOf("Demo/A.cs"), "Renamed.cs");
				solution.AddProjectReference("Demo", "Lib");

				// Arguments are project, old path and new name, and Text names them in that order.
				UndoUnit undoRename = new RenamedFileInProjectUndoUnit("Demo", addIn.PathOf("Demo/A.cs"), "Renamed.cs");
				Assert.Equal("Renamed A.cs to Renamed.cs in Demo project", undoRename.Text);
				// Do reverts the rename and hands back the redo unit, whose Text swaps the two
				// names.
				UndoUnit redoRename = undoRename.Do();
				UndoUnit redoReference = new AddedProjectReferenceUndoUnit("Demo", "Lib").Do();

				Assert.NotNull(solution.FindProjectItemByPath(demo, addIn.PathOf("Demo/A.cs")));
				Assert.False(File.Exists(addIn.PathOf("Demo/Renamed.cs")));
				Assert.DoesNotContain("Lib.csproj", File.ReadAllText(addIn.PathOf("Demo/Demo.csproj")));
				Assert.Equal("Renamed Renamed.cs to A.cs in Demo project", redoRename.Text);

				// Running the redo units puts back Renamed.cs and the Lib reference in the project
				// file.
				redoRename.Do();
				redoReference.Do();

				Assert.True(File.Exists(addIn.PathOf("Demo/Renamed.cs")));
				Assert.Contains("Lib.csproj", File.ReadAllText(addIn.PathOf("Demo/Demo.csproj")));
			}
		}
	
		[Fact]
		public void UndoingTheRemovalOfAFolderOfTheProjectPutsItBack() {
			using (AddIn addIn = TwoProjects()) {
				// The folder is made on disk only, so the undo unit alone must bring it back into
				// the project.
				Directory.CreateDirectory(addIn.PathOf("Demo/Sub"));

				new RemovedProjectDirUndoUnit("Demo", addIn.PathOf("Demo/Sub")).Do();

				Assert.True(Facade.Solution.ProjectDirectoryIsExist("Demo", addIn.PathOf("Demo/Sub")));
			}
		}

		[Fact]
		public void AnAddItemWizardRunsWithTheItemsContextAndTheParametersAddedToACopyOfItsFile() {
			using (AddIn addIn = TwoProjects()) {
				string vsz = addIn.PathOf("ClassItem.vsz");
				// The .vsz names the wizard type; the file must be unchanged afterwards, so the
				// parameters go into a copy.
				File.WriteAllText(vsz, "VSWIZARD 7.0\nWizard=DevExpress.SolriNex.Core.Tests.ClassItemWizard\n");
				EnvDTE.Project demo = Facade.Solution.FindEnvDTEProject("Demo");

				// The custom parameters "Greeter" and 2 end up as the class name and the Count
				// value in the generated file.
				Facade.Wizards.LaunchAddItemWizard(vsz, demo, addIn.PathOf("Demo/Greeter.cs"), new object[] { "Greeter", 2 });

				Assert.Equal("class Greeter {\n\tint Count = 2;\n}\n", File.ReadAllText(addIn.PathOf("Demo/Greeter.cs")));
				Assert.NotNull(Facade.Solution.FindProjectItemByPath(demo, addIn.PathOf("Demo/Greeter.cs")));
				// LastContext holds seven values in order: a GUID string, the project name, its
				// ProjectItems, the target path, the item name, an empty string and false.
				Assert.Equal(new object[] { "{0F90E1D1-4999-11D1-B6D1-00A0C90F2744}", "Demo", demo.ProjectItems, addIn.PathOf("Demo/Greeter.cs"), "Greeter", "", false }, ClassItemWizard.LastContext);
				Assert.Equal("VSWIZARD 7.0\nWizard=DevExpress.SolriNex.Core.Tests.ClassItemWizard\n", File.ReadAllText(vsz));
			}
		}
	
		[Fact]
		public void TheStandardPlugInWizardIsTheOneAmongTheHostsCSharpItemTemplates() {
			using (AddIn addIn = TwoProjects()) {
				EnvDTE.Project demo = Facade.Solution.FindEnvDTEProject("Demo");

				Facade.Wizards.LaunchStandardPlugInWizard(demo, addIn.PathOf("Demo/PlugIn1.cs"), "PlugIn1");

				// The generated text must start with a namespace taken from the project name and a
				// class implementing IPlugIn.
				Assert.StartsWith("namespace Demo {\n\tpublic class PlugIn1 : DevExpress.SolriNex.Core.IPlugIn {", File.ReadAllText(addIn.PathOf("Demo/PlugIn1.cs")));
				Assert.NotNull(Facade.Solution.FindProjectItemByPath(demo, addIn.PathOf("Demo/PlugIn1.cs")));
			}
		}

		[Fact]
		[TestSolution("TestData.Calc", "Calc.sln")]
		[TestFile("TestData.Calc", "Calc.cs")]
		public void AnEmbeddedTestSolutionIsWrittenOutForTheHostToOpenAndRemovedAfterwards() {
			// TestUtils reads the TestSolution and TestFile attributes from this MethodBase, so it
			// must be the running test method.
			System.Reflection.MethodBase test = System.Reflection.MethodBase.GetCurrentMethod();
			string solution = TestUtils.PrepareTestSolution(test);
			try {
				VisualStudio.VisualStudioHost host = new VisualStudio.VisualStudioHost(solution);
				// EnvDTE collections count from 1, so Item(1) is the first project; its second
				// item is expected to be Util.cs.
				EnvDTE.Project project = host.DTE.Solution.Projects.Item(1);
				EnvDTE.ProjectItem util = project.ProjectItems.Item(2);
				// The TestFile is not part of the solution; SetUp takes the assembly the test is
				// declared in, and TearDown must delete FilePath again.
				TestFile file = (TestFile)TestUtils.GetTestFilesList(test)[0];
				file.SetUp(test.ReflectedType.Assembly);

				Assert.Equal("Calc", project.Name);
				Assert.Equal("Util.cs", util.Name);
				Assert.Contains("return a + b;", File.ReadAllText(util.get_FileNames(1)));
				Assert.Contains("Util.Sum(a, b)", File.ReadAllText(file.FilePath));
				file.TearDown();
				Assert.False(File.Exists(file.FilePath));
			}
			finally {
				// Cleanup runs in finally, so it happens even when an assertion fails; the check
				// after it expects the solution file gone.
				TestUtils.CleanUpTestSolution(test);
			}
			Assert.False(File.Exists(solution));
		}
	}
}
