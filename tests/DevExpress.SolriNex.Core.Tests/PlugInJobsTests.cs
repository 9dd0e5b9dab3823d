/*
 * Checks what the core does with the plug-in extensions that the test add-in loads. It covers a
 * status bar engine serving the core, the refactoring's availability and life span, navigation to
 * a first method, and the state stack. It also covers achievements saved to and reloaded from
 * options storage, and member sorting by a plug-in's rules. Each test builds a fresh AddIn over
 * its files and disposes it at the end.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Achievements;
using DevExpress.ZenmeRix.StatusBar;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class PlugInJobsTests {
		const string ClassA = "class A {\n\tvoid M() { }\n}\n";
		/// <summary>A project that names no files: the host takes the source files of its folder.</summary>
		const string Project = "<Project Sdk=\"Microsoft.NET.Sdk\" />\n";

		[Fact]
		public void AnEngineAPlugInRegistersServesTheCoreUntilThePlugInEnds() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				Assert.Equal(DemandResult.Loaded, Facade.LoaderEngine.DemandService("StatusBar"));
				// StatusBarServices is created after the service reports Loaded; the sector it
				// creates is expected to be the very object held by the plug-in's engine, so the
				// core works on the engine's own sectors.
				StatusBarServices statusBar = new StatusBarServices();

				IStatusBarSector sector = statusBar.FindSectorOrCreate("Issues");

				Assert.Same(sector, CoreTestPlugIn.StatusBar.FindSector("Issues"));
				Assert.Same(sector, statusBar.FindSectorOrCreate("Issues"));
				// Removing through the core empties the engine's list.
				statusBar.RemoveSector(sector);
				Assert.Empty(CoreTestPlugIn.StatusBar.Sectors);
			}
		}

		[Fact]
		public void ARefactoringProviderIsOnWhileItsPlugInIsAndAvailableWhereItApplies() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				RefactoringProviderBase refactoring = Assert.Single(Facade.Refactoring.ActiveRefactorings);
				Assert.Equal("Upper Case", refactoring.ProviderName);
				// Not available before a file is opened, since no text document is active.
				Assert.False(refactoring.IsAvailable);
				addIn.Open("A.cs");
				Assert.True(refactoring.IsAvailable);

				refactoring.Execute();

				Assert.Equal(ClassA.ToUpperInvariant(), ((TextBuffer)Facade.TextBuffers.Active).Text.Replace("\r\n", "\n"));
			}
			// Once the add-in is disposed, the refactoring's Dispose has deactivated it.
			Assert.Empty(Facade.Refactoring.ActiveRefactorings);
		}

		[Fact]
		public void ANavigationProviderOpensTheDeclarationAndPutsTheCaretOnItsName() {
			using (AddIn addIn = new AddIn("Demo.csproj", Project, "A.cs", ClassA, "B.cs", "class B {\n\tint F;\n\n\tvoid Run() { }\n}\n")) {
				addIn.Open("A.cs");
				FirstMethodNavigation navigation = (FirstMethodNavigation)Facade.Navigation.Get("First Method");
				navigation.Target = addIn.PathOf("B.cs");

				Facade.Navigation.ExecuteIfAvailable("First Method");

				Assert.Equal(addIn.PathOf("B.cs"), Facade.Documents.ActiveTextDocument.FullName);
				Assert.Equal(new SourcePoint(4, 7), Facade.Documents.ActiveTextView.Caret.SourcePoint);
			}
		}

		[Fact]
		public void PlugInStatesStackAndEndingAStateEndsThoseAboveIt() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				StateProviderBase[] states = Facade.States.Providers;
				StateProviderBase insert = Array.Find(states, delegate(StateProviderBase state) { return state.StateName == "Insert"; });
				StateProviderBase overwrite = Array.Find(states, delegate(StateProviderBase state) { return state.StateName == "Overwrite"; });

				insert.Activate();
				overwrite.Activate();
				// Activating Overwrite twice must not push it twice: the stack holds 2 entries,
				// with Insert below Overwrite, and only the top one is active.
				overwrite.Activate();

				Assert.True(overwrite.IsActive);
				Assert.False(insert.IsActive);
				Assert.True(Facade.States.InStack("Insert"));
				Assert.Equal(2, Facade.States.StateStack.Count);
				// Ending Insert also ends Overwrite above it, so nothing is active afterwards.
				insert.Deactivate();
				Assert.Null(Facade.States.ActiveState);
				Assert.False(Facade.States.InStack(overwrite));
			}
		}

		[Fact]
		public void AnAchievementIsSteppedUntilAchievedAndKeptAndACriteriaOneIsWorkedOutByThePlugInsCriteria() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				List<string> changed = new List<string>();
				AchievementChangedEventHandler handler = delegate(AchievementChangedEventArgs ea) { changed.Add(ea.Achievement.Name + " " + ((ProgressAchievement)ea.Achievement).Progress); };
				ProgressAchievement typist = new ProgressAchievement("Typist", 3);
				EventNexus.AchievementChanged += handler;
				try {
					// Steps of 1, 2 and 1 on a target of 3 take the progress to 1 and then 3. The
					// last step comes after the achievement is reached and raises no change, so
					// only two events are recorded.
					typist.Step();
					typist.Step(2);
					typist.Step();
				}
				finally {
					EventNexus.AchievementChanged -= handler;
				}
				// The sharing mark is registered before saving so that it is stored with the
				// progress.
				typist.RegisterSharing("File");
				using (DecoupledStorage storage = Facade.Options.GetStorage("Achievements", "Progress"))
					typist.Save(storage);

				ProgressAchievement reloaded = new ProgressAchievement("Typist", 3);
				// Writer is loaded from the same storage with its own criteria; the test expects
				// 25 percent and not achieved.
				CriteriaAchievement writer = new CriteriaAchievement("Writer", 1, 5) { Criteria = "Lines", CriteriaParameters = new string[] { "20" } };
				using (DecoupledStorage storage = Facade.Options.GetStorage("Achievements", "Progress")) {
					reloaded.Load(storage);
					writer.Load(storage);
				}

				Assert.Equal(new string[] { "Typist 1", "Typist 3" }, changed.ToArray());
				Assert.True(reloaded.IsAchieved);
				Assert.Equal(100, reloaded.ProgressPercent);
				Assert.True(reloaded.WasSharedOn("File"));
				Assert.Equal(25, writer.ProgressPercent);
				Assert.False(writer.IsAchieved);
			}
		}

		[Fact]
		public void APlugInsSortingRulesOrderTheMembersOfAParsedType() {
			using (AddIn addIn = new AddIn("Demo.csproj", Project, "C.cs", "class C {\n\tvoid b() { }\n\tint z;\n\tvoid a() { }\n\tint y;\n}\n")) {
				OrganizeMemberProvider provider = (OrganizeMemberProvider)Assert.Single(Facade.PlugInExtensions["OrganizeMember"]);
				List<SortingRule> rules = new List<SortingRule>(provider.OnGetSortingRules());
				SourceFile file = Facade.Source.ActiveSolution.FindSourceFile(addIn.PathOf("C.cs"));
				Facade.Source.ActiveSolution.CompleteElementIfNeeded(file);
				List<LanguageElement> members = new List<LanguageElement>();
				// Only direct members of a type are collected, in source order b, z, a, y.
				foreach (LanguageElement element in file.AllDescendants())
					if (element is Member && element.Parent is TypeDeclaration)
						members.Add(element);

				// The rules are tried in order and the first non-zero result decides. With fields
				// y and z and methods b and a, the expected order is y, z, a, b: fields first,
				// then each group by ordinal name.
				members.Sort(delegate(LanguageElement x, LanguageElement y) {
					foreach (SortingRule rule in rules) {
						int result = rule.Compare(x, y);
						if (result != 0)
							return result;
					}
					return 0;
				});

				Assert.Equal(new string[] { "y", "z", "a", "b" }, members.ConvertAll(delegate(LanguageElement member) { return member.Name; }).ToArray());
			}
		}
	}
}
