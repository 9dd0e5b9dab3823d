/*
 * Drives the core through an AddIn over real temporary files and checks what the test plug-in's
 * extensions and the core's services do: text commands, actions as host commands, event
 * forwarding, multi-file changes undone in one step, dynamic lists, the code-issue cache, assembly
 * resolution, test discovery and extension proxies. Each test builds its AddIn in a using block,
 * so the host, registry key and folder are gone before the next test starts. Handlers on the
 * static EventNexus are removed in finally blocks so they cannot fire during later tests.
 */
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.Core.Replacement;
using DevExpress.SolriNex.Core.Testing;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Loader;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class CoreTests {
		/// <summary>
		/// The class name A and the method name M both sit at column 7 of their lines, and later
		/// tests rely on these columns.
		/// </summary>
		const string ClassA = "class A {\n\tvoid M() { }\n}\n";

		[Fact]
		public void TheLoaderStartsTheCoreAndItsPlugInsExpandTextCommands() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				Assert.True(Facade.IsLoaded);
				Assert.True(Facade.Initialized);
				Assert.Single(ZenmeRixLoader.PlugIns);
				Assert.Single(Facade.PlugInExtensions.Find("String", "Greeting"));

				// Parameters are separated by commas, so the inner result "Hello, you" reaches the outer call as two.
				Assert.Equal("Hello, World; Hello, Hello and you", Facade.Strings.Expand("«?Greeting(World)»; «?Greeting(«?Greeting(you)»)»"));
			}
			// Once the AddIn is disposed, the core is unloaded and no String extension remains
			// registered.
			Assert.True(Facade.IsUnloaded);
			Assert.Empty(Facade.PlugInExtensions["String"]);
		}

		[Fact]
		public void AnActionIsAHostCommandThatRunsWhileItIsEnabled() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				EnvDTE.Command command = addIn.Host.DTE.Commands.Item("SolriNex.Connect.InsertGreeting", -1);
				// With no document open, the action's status check disables it, so executing the
				// command fails with a COM exception.
				Assert.False(command.IsAvailable);
				Assert.Throws<System.Runtime.InteropServices.COMException>(() => addIn.Host.DTE.ExecuteCommand("SolriNex.Connect.InsertGreeting", "World"));
				List<string> executed = new List<string>();
				CommandExecuteEventHandler handler = delegate(ExecuteEventArgs ea) { executed.Add(ea.Action.ActionName); };
				EventNexus.AfterActionExecute += handler;
				try {
					addIn.Open("A.cs");
					Assert.True(command.IsAvailable);
					addIn.Host.DTE.ExecuteCommand("SolriNex.Connect.InsertGreeting", "World");
				}
				finally {
					EventNexus.AfterActionExecute -= handler;
				}
				Assert.Equal(new string[] { "InsertGreeting" }, executed.ToArray());
				Assert.StartsWith("// Hello, World\nclass A {", ((TextBuffer)Facade.TextBuffers.Active).Text.Replace("\r\n", "\n"));
			}
		}

		[Fact]
		public void DocumentsTheHostOpensReachTheEventHub() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				List<string> opened = new List<string>();
				DocumentEventHandler handler = delegate(DocumentEventArgs ea) { opened.Add(ea.Document.FullName); };
				EventNexus.DocumentOpened += handler;
				try {
					addIn.Open("A.cs");
				}
				finally {
					EventNexus.DocumentOpened -= handler;
				}
				Assert.Equal(new string[] { addIn.PathOf("A.cs") }, opened.ToArray());
				Assert.Equal("CSharp", Facade.Language.Active);
			}
		}

		[Fact]
		public void TheHostsBuildsDebuggerBreaksWindowsAndEditsReachTheEventHub() {
			using (AddIn addIn = new AddIn("A.cs", ClassA, "B.cs", "class B { }\n")) {
				List<string> heard = new List<string>();
				BuildEventHandler begin = delegate { heard.Add("build begins"); }, done = delegate { heard.Add("build done"); };
				DebuggerEnterBreakModeHandler breaks = delegate { heard.Add("break"); };
				WindowActivatedHandler activated = delegate(EnvDTE.Window gotFocus, EnvDTE.Window lostFocus) { heard.Add(gotFocus.Document.Name + " after " + (lostFocus == null ? "none" : lostFocus.Document.Name)); };
				TextEditorLineChangedHandler changed = delegate(EnvDTE.TextPoint start, EnvDTE.TextPoint end, LineChangedHints hint) { heard.Add("lines " + start.Line + "-" + end.Line); };
				EventNexus.BuildBegin += begin;
				EventNexus.BuildDone += done;
				EventNexus.DebuggerEnterBreakMode += breaks;
				EventNexus.WindowActivated += activated;
				EventNexus.TextEditorLineChanged += changed;
				try {
					addIn.Open("A.cs");
					addIn.Open("B.cs");
					Facade.TextBuffers.Active.SetText(new SourceRange(1, 1, 1, 1), "// B\n");
					addIn.Host.SolutionBuildManager.Build(() => true);
					addIn.Host.Debugger.StopAt("B.Run", "Main Thread");
				}
				finally {
					EventNexus.BuildBegin -= begin;
					EventNexus.BuildDone -= done;
					EventNexus.DebuggerEnterBreakMode -= breaks;
					EventNexus.WindowActivated -= activated;
					EventNexus.TextEditorLineChanged -= changed;
				}
				// The expected order is the order in which the steps above were taken: two
				// activations, the edit, the build, then the break.
				Assert.Equal(new[] { "A.cs after none", "B.cs after A.cs", "lines 1-2", "build begins", "build done", "break" }, heard);
			}
		}

		[Fact]
		public void FileChangesEditTheHostBuffersAndAreUndoneInOneStep() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				EnvDTE.Document document = addIn.Open("A.cs");
				FileChangeCollection changes = new FileChangeCollection();
				// Columns are 1-based with exclusive ends, so (1,7)-(1,8) is the A of "class A"
				// and (2,7)-(2,8) is the M of "\tvoid M()".
				changes.Add(new FileChange(addIn.PathOf("A.cs"), new SourceRange(1, 7, 1, 8), "B"));
				// The replacement text holds a Link text command, and the expected result shows it
				// written out as Run.
				changes.Add(new FileChange(addIn.PathOf("A.cs"), new SourceRange(2, 7, 2, 8), "«Link(Run)»"));
				changes.Add(new FileChange(addIn.PathOf("A.cs"), new SourcePoint(3, 1), "// end\n"));

				changes.Apply();

				TextBuffer buffer = (TextBuffer)Facade.TextBuffers[addIn.PathOf("A.cs")];
				Assert.Equal("class B {\n\tvoid Run() { }\n// end\n}\n", buffer.Text.Replace("\r\n", "\n"));
				// All three changes form one undo unit, so a single Undo restores the original
				// text.
				Assert.Equal(1, buffer.UndoManager.UndoCount);
				buffer.UndoManager.Undo();
				Assert.Equal(ClassA, buffer.Text.Replace("\r\n", "\n"));
			}
		}

		[Fact]
		public void ADynamicTemplateMatchesTheEntriesOfThePlugInsDynamicLists() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				addIn.Open("A.cs");
				Template template = new Template("v?Type?");

				// The ?Type? part matches one key of the Type list: s and i match, and x does not.
				Assert.True(template.NameMatches("vs"));
				Assert.Equal(TemplateMatchType.Dynamic, template.MatchType);
				Assert.Equal("vs", template.MatchingName);
				Assert.False(template.NameMatches("vx"));
				Assert.True(template.NameMatches("vi"));
				template.PrepareForExpansion();
				template.DeclareDynamicNamespaces();
				// Because the match of vi came last, the variable holds int, whose entry names no
				// namespace.
				Assert.Equal("int", template.DynamicMatch.Variables["Type"]);
				Assert.Empty(template.DynamicMatch.Namespaces);
				Assert.True(template.NameMatches("vs"));
				// Matching vs again and redeclaring brings in the System namespace from the s
				// entry.
				template.DeclareDynamicNamespaces();
				Assert.Equal(new string[] { "System" }, template.DynamicMatch.Namespaces);
			}
		}

		/// <summary>Gives the same "Name" lists for every language: one plain, one only where the context "Never" is satisfied.</summary>
		class NamesDynamicListProvider : TypesDynamicListProvider {
			public NamesDynamicListProvider(System.ComponentModel.IContainer container) : base(container) { }
			/// <summary>
			/// This override answers every language ID, the neutral one too, unlike the base class,
			/// which returns null for it.
			/// </summary>
			public override LanguageDynamicLists OnGetLanguageDynamicLists(string languageID) {
				DynamicListVariable variable = new DynamicListVariable("Name");
				variable.DynamicLists.Add(new DynamicList { TemplateVariable = "Name", DisplayName = "Names" });
				variable.DynamicLists.Add(new DynamicList { TemplateVariable = "Name", DisplayName = "Hidden", Context = new ContextPickerData { Selected = "Never" } });
				LanguageDynamicLists result = new LanguageDynamicLists(languageID);
				result.Add(variable);
				return result;
			}
		}

		[Fact]
		public void TheFirstProvidersListsOfAVariableAreCheckedForContextAndRepeats() {
			using (AddIn addIn = new AddIn("A.cs", ClassA))
			using (System.ComponentModel.Container components = new System.ComponentModel.Container()) {
				NamesDynamicListProvider provider = new NamesDynamicListProvider(components) { ProviderName = "Names" };
				((System.ComponentModel.ISupportInitialize)provider).BeginInit();
				((System.ComponentModel.ISupportInitialize)provider).EndInit();

				DynamicListCollection names = Facade.DynamicLists.GetLanguageDynamicLists("Names", "CSharp").GetByVariableName("Name");
				// Of the two Name lists only the plain one comes back, and the list whose context
				// is Never is left out.
				Assert.Equal(1, names.Count);
				Assert.Equal("Names", names[0].DisplayName);
			}
		}

		[Fact]
		public void FoundIssuesAreCachedAndReadBackWhileTheirFileIsUnchanged() {
			using (AddIn addIn = new AddIn("A.cs", "class A {\n\t// TODO: name\n}\n", "B.cs", "class B { } // TODO\n")) {
				CodeIssueProvider provider = CodeIssueProviderList.Providers[0];
				Dictionary<string, List<CodeIssue>> found = new Dictionary<string, List<CodeIssue>>();
				foreach (string file in new string[] { "A.cs", "B.cs" }) {
					// Raising the check by hand fills the event arguments with the issues of one
					// file.
					CheckCodeIssuesEventArgs ea = new CheckCodeIssuesEventArgs(provider, new SourceFile(addIn.PathOf(file)));
					provider.RaiseCheckCodeIssues(ea);
					found[addIn.PathOf(file)] = ea.Issues;
				}
				Assert.Equal(new SourceRange(2, 5, 2, 9), found[addIn.PathOf("A.cs")][0].Range);
				string storage = addIn.PathOf("Cache");
				CodeIssuesCacheManager manager = new CodeIssuesCacheManager();
				manager.SerializeCache(found, addIn.Folder, storage);
				// B.cs changes after the cache is written, so its entry is expected to be dropped
				// on reading.
				File.AppendAllText(addIn.PathOf("B.cs"), "// changed\n");

				Dictionary<string, List<CodeIssue>> read = manager.DeserializeCache(addIn.Folder, storage);

				Assert.Equal(new SourceRange(2, 5, 2, 9), read[addIn.PathOf("A.cs")][0].Range);
				// Reading links each issue back to the live provider instance.
				Assert.Same(provider, read[addIn.PathOf("A.cs")][0].Provider);
				Assert.False(read.ContainsKey(addIn.PathOf("B.cs")));
				Assert.Single(provider.CachedIssues);
			}
		}

		[Fact]
		public void CachedIssuesOfTheFilesAfterAChangedOneAreStillReadBack() {
			using (AddIn addIn = new AddIn("A.cs", "class A { } // TODO\n", "B.cs", "class B { } // TODO\n")) {
				CodeIssueProvider provider = CodeIssueProviderList.Providers[0];
				Dictionary<string, List<CodeIssue>> found = new Dictionary<string, List<CodeIssue>>();
				foreach (string file in new string[] { "A.cs", "B.cs" }) {
					CheckCodeIssuesEventArgs ea = new CheckCodeIssuesEventArgs(provider, new SourceFile(addIn.PathOf(file)));
					provider.RaiseCheckCodeIssues(ea);
					found[addIn.PathOf(file)] = ea.Issues;
				}
				CodeIssuesCacheManager manager = new CodeIssuesCacheManager();
				manager.SerializeCache(found, addIn.Folder, addIn.PathOf("Cache"));
				// Here the first file is the changed one, so its stale entry must not stop the
				// entries after it from loading.
				File.AppendAllText(addIn.PathOf("A.cs"), "// changed\n");

				Dictionary<string, List<CodeIssue>> read = manager.DeserializeCache(addIn.Folder, addIn.PathOf("Cache"));

				Assert.False(read.ContainsKey(addIn.PathOf("A.cs")));
				Assert.Equal(found[addIn.PathOf("B.cs")][0].Range, read[addIn.PathOf("B.cs")][0].Range);
			}
		}

		[Fact]
		public void EveryAssemblyResolverAddsItsFolderToTheSharedSearch() {
			string first = Path.Combine(Path.GetTempPath(), "resolver-" + Guid.NewGuid().ToString("N"));
			string second = Path.Combine(Path.GetTempPath(), "resolver-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(first);
			Directory.CreateDirectory(second);
			try {
				File.Copy(typeof(CoreTests).Assembly.Location, Path.Combine(second, "Probe.dll"));
				// The instances are not kept, because the folders each one adds go into a search
				// shared by all instances.
				new UnitTestAssemblyResolver(first);
				new UnitTestAssemblyResolver(second);

				// Probe.dll exists only in the second folder, so the search gives its full path
				// there.
				Assert.Equal(Path.Combine(second, "Probe.dll"), UnitTestAssemblyResolver.FindInDirectories("Probe"));

				// A later instance adds and removes folders of the shared search; one it holds already, and one it
				// does not hold, leave it as it is.
				UnitTestAssemblyResolver later = new UnitTestAssemblyResolver();
				later.RemoveDirectory(second);
				Assert.Null(UnitTestAssemblyResolver.FindInDirectories("Probe"));
				later.RemoveDirectory(second);
				later.AddDirectory(first);
				later.AddDirectory(second);
				Assert.Equal(Path.Combine(second, "Probe.dll"), UnitTestAssemblyResolver.FindInDirectories("Probe"));
			}
			finally {
				Directory.Delete(first, true);
				Directory.Delete(second, true);
			}
		}
	
		[Fact]
		public void APlugInsTestProviderFindsTheTestsOfAParsedFileAndTellsWhetherItsFrameworkCanRunThem() {
			// CalcTests holds four methods: a plain Fact, a skipped Fact, a static non-public Fact
			// and one with no attribute. Calc is not a test class but repeats the name Adds.
			const string Tests = "namespace Demo {\n\tpublic class CalcTests {\n\t\t[Fact]\n\t\tpublic void Adds() { }\n\t\t[Fact(Skip = \"later\")]\n\t\tpublic void Divides() { }\n\t\t[Fact]\n\t\tstatic void Helper() { }\n\t\tpublic void NotATest() { }\n\t}\n\tpublic class Calc { public void Adds() { } }\n}\n";
			using (AddIn addIn = new AddIn("Demo.csproj", "<Project Sdk=\"Microsoft.NET.Sdk\" />\n", "CalcTests.cs", Tests)) {
				// The test plug-in registers exactly one unit test provider, the one named Facts.
				UnitTestProvider provider = (UnitTestProvider)Assert.Single(Facade.PlugInExtensions["UnitTestProvider"]);
				SourceFile file = Facade.Source.ActiveSolution.FindSourceFile(addIn.PathOf("CalcTests.cs"));
				Facade.Source.ActiveSolution.CompleteElementIfNeeded(file);
				SourceTreeResolver resolver = new SourceTreeResolver();
				TestMethodCollection tests = new TestMethodCollection();

				// Only the direct members of a fixture are examined, in declaration order, which
				// fixes the order of the expected names.
				foreach (LanguageElement element in file.AllDescendants()) {
					TypeDeclaration type = element as TypeDeclaration;
					if (type == null || !provider.TypeIsTestFixture(type, resolver))
						continue;
					foreach (LanguageElement member in type.Nodes)
						if (member is Method && provider.QualifiesAsTestMethod((Method)member))
							provider.AddTestMethodIfPossible((Method)member, type, file, tests, resolver);
				}

				// Only Adds and Divides are expected: Helper and NotATest are left out, and so is
				// Calc.Adds, because Calc is not a fixture.
				Assert.Equal(new string[] { "Demo.CalcTests.Adds", "Demo.CalcTests.Divides" }, tests.ConvertAll(delegate(TestMethod test) { return test.FullName; }).ToArray());
				// The Skip argument on Divides makes it Ignored rather than runnable.
				Assert.Equal(TestStatus.Ignored, tests[1].Status);
				Assert.Equal(new SourceRange(4, 15, 4, 19), tests[0].NameRange);
				Assert.Equal("Facts", tests[0].ProviderName);
				Assert.True(provider.CheckCanExecute(provider.GetFrameworkPath()));
				// The temporary folder holds no test framework, so it is expected to be refused.
				Assert.False(provider.CheckCanExecute(addIn.Folder));
			}
		}
	
		[Fact]
		public void AnExtensionKnownByItsProxyTakesItsPlaceWhenItRegistersAndKeepsItsProperties() {
			using (AddIn addIn = new AddIn("A.cs", ClassA)) {
				PropertyStore properties = new PropertyStore();
				properties.Add("Kind", "greeting");
				// The proxy is registered before any Late extension exists and carries the Kind
				// property.
				Facade.PlugInExtensions.RegisterProxy("Late", "String", "Late", string.Empty, properties);

				GreetingStringProvider late = new GreetingStringProvider(new System.ComponentModel.Container()) { ProviderName = "Late" };
				((System.ComponentModel.ISupportInitialize)late).BeginInit();
				((System.ComponentModel.ISupportInitialize)late).EndInit();

				// After EndInit, the real provider takes the proxy's place in the String category.
				Assert.Contains(late, Facade.PlugInExtensions["String"]);
				// The property stored with the proxy is found on the new extension, and with true
				// as the last argument, "greet" is expected to match the stored "greeting".
				Assert.Same(late, Facade.PlugInExtensions.Find("String", new PropertyValue("Kind", "greet"), true));
				Assert.Equal(new PlugInExtension[] { late }, Facade.PlugInExtensions.Find("String", "Late", "CSharp"));
				Assert.Equal("Hello, you", Facade.Strings.Expand("«?Late(you)»"));
			}
		}
	}
}
