/*
 * Covers the solution and file model, background parsing and two tree tools. ShopSolution builds a
 * one-project solution from the Shop sample files, and Data resolves sample paths beside the test
 * assembly; other test classes use both. The tests check file and type lookup, on-demand parsing
 * and renaming of disk files, and parsing a whole solution on a worker thread that reports to a
 * listener. They also check the redundant-parentheses check against operator priority, a modifier
 * that rewrites a copy and leaves the original tree intact, and comment building per language.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Threading;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using Xunit;

namespace DevExpress.SolriNex.StructuralParser.Tests {
	public class TreeTests {
		internal static string Data(string name) { return Path.Combine(Path.GetDirectoryName(typeof(TreeTests).Assembly.Location), "Data", name); }
		internal static SolutionElement ShopSolution() {
			SolutionElement solution = new SolutionElement(Data("Shop.sln"));
			ProjectElement project = new ProjectElement("Shop", Data("Shop/Shop.csproj"));
			project.AddFile(Data("Shop/Orders.cs"));
			project.AddFile(Data("Shop/Invoices.cs"));
			solution.AddProject(project);
			return solution;
		}
		/// <summary>
		/// Walks every file of the solution and returns the first method with that name, or null if
		/// there is none.
		/// </summary>
		static Method FindMethod(SolutionElement solution, string name) {
			foreach (SourceFile file in solution.AllFiles)
				foreach (LanguageElement element in file.AllDescendants())
					if (element is Method && element.Name == name)
						return (Method)element;
			return null;
		}
		static IEnumerable<ParenthesizedExpression> Parens(LanguageElement element) {
			return element.AllDescendants().OfType<ParenthesizedExpression>();
		}

		[Fact]
		public void SolutionFindsItsFilesAndTypes() {
			SolutionElement solution = ShopSolution();
			Assert.NotNull(solution.FindSourceFile(Data("Shop/Invoices.cs")));
			List<string> types = solution.AllTypes.Cast<TypeDeclaration>().Select(t => t.FullName).ToList();
			// Types are listed in the order their files were added, Orders.cs before Invoices.cs.
			Assert.Equal(new[] { "Shop.Order", "Shop.Invoice" }, types);
			solution.RemoveProject("Shop");
			Assert.Empty(solution.AllProjects.Cast<object>());
		}

		[Fact]
		public void DiskFilesAreParsedOnDemand() {
			SourceFileManager manager = new SourceFileManager(ParserServices.LanguageService);
			string path = Data("Shop/Orders.cs");
			SourceFile proxy = manager.AddDiskFile(path);
			// Adding the same path twice returns the same proxy, so the manager keeps one entry
			// per path.
			Assert.Same(proxy, manager.AddDiskFile(path));
			SourceFile parsed = (SourceFile)((ISourceFileManager)manager).GetParsedFile(proxy, true);
			Assert.Equal(new[] { "Shop.Order" }, parsed.AllDescendants().OfType<TypeDeclaration>().Select(t => t.FullName));
			// The proxy carries the file's size on disk.
			Assert.Equal(new FileInfo(path).Length, proxy.FileSize);

			string renamed = Path.Combine(Path.GetDirectoryName(path), "Renamed.cs");
			// Renaming moves the same proxy object to the new path, and the old path finds nothing
			// afterwards.
			manager.RenameDiskFile(path, renamed);
			Assert.Same(proxy, manager.FindDiskFile(renamed));
			Assert.Null(manager.FindDiskFile(path));
			manager.RemoveDiskFile(renamed);
			Assert.Empty(manager.DiskFiles);
		}

		/// <summary>
		/// Receives the parse callbacks. The event lets the test wait for the end of parsing, and
		/// the lock guards the project list against callbacks from another thread.
		/// </summary>
		class Listener : ISolutionParseControllerListener {
			public readonly ManualResetEvent Parsed = new ManualResetEvent(false);
			public readonly List<string> Projects = new List<string>();
			public void OnSolutionParsed() { Parsed.Set(); }
			public void OnProjectParsed(ProjectElement project) { lock (Projects) Projects.Add(project.Name); }
		}

		[Fact]
		public void ParserParsesTheSolutionAndReportsIt() {
			SynchronizationContext.SetSynchronizationContext(new SynchronizationContext());
			SolutionElement solution = new SolutionElement(Data("Shop.sln"));
			ProjectElement project = new ProjectElement("Shop", Data("Shop/Shop.csproj"));
			foreach (string file in new[] { "Shop/Orders.cs", "Shop/Invoices.cs" }) {
				SourceFile sourceFile = new SourceFile(Data(file));
				// The files are added unparsed with their project set, so only the parse
				// controller fills in their trees, and Describe can be found only after it has
				// run.
				sourceFile.SetProject(project);
				project.AddNode(sourceFile);
			}
			solution.AddProject(project);
			ParseWorkerThread.Start();
			try {
				Listener listener = new Listener();
				new SolutionParseController(listener).ParseSolution(solution);
				// Waits at most 20 seconds, so a stalled parse fails the test instead of hanging
				// it.
				Assert.True(listener.Parsed.WaitOne(20000));
				Assert.Contains("Shop", listener.Projects);
				Assert.NotNull(FindMethod(solution, "Describe"));
			} finally {
				// Stopping the worker in finally keeps it from outliving a failed assertion.
				ParseWorkerThread.Stop();
			}
		}

		[Fact]
		public void RedundantParensFollowOperatorPriority() {
			Method method = FindMethod(ShopSolution(), "Discounted");
			List<ParenthesizedExpression> parens = Parens(method).ToList();
			RedundantParensCheck check = new RedundantParensCheck();
			// (Total * rate) + ... : multiplication binds tighter than the addition
			Assert.True(check.IsAvailable(parens[0]));
			// ... + (Total - 1): a + (b - c) keeps its meaning without them
			Assert.True(check.IsAvailable(parens[1]));
			SourceFile file = new SourceFile("x.cs");
			// In (a + b) * c the addition must happen first, and a / (b / c) differs from (a / b)
			// / c, so neither pair of parentheses is redundant.
			file.Parse("class C { int F(int a, int b, int c) { return (a + b) * c - a / (b / c); } }");
			List<ParenthesizedExpression> needed = Parens(file).ToList();
			Assert.False(check.IsAvailable(needed[0]));
			Assert.False(check.IsAvailable(needed[1]));
		}

		[Fact]
		public void ParensOfAUnaryOperandOfAMemberStay() {
			SourceFile file = new SourceFile("x.cs");
			file.Parse("class C { int F(int a) { return (-a).GetHashCode(); } }");
			// without them the minus would apply to the call's result
			Assert.False(new RedundantParensCheck().IsAvailable(Parens(file).Single()));
		}

		/// <summary>
		/// Replaces each reference named sum with a new reference named total, in a single
		/// recursive post-order pass.
		/// </summary>
		class RenameRule : ISourceTreeModificationRule {
			public bool Supports(LanguageElement element) { return element is ElementReferenceExpression && element.Name == "sum"; }
			public LanguageElement Execute(LanguageElement element) { return new ElementReferenceExpression("total"); }
			public SourceTreeEnumerationMode EnumerationMode { get { return SourceTreeEnumerationMode.SingleRecursivePostOrderPass; } }
		}

		[Fact]
		public void ModifierRewritesACopyOfTheTree() {
			Method method = FindMethod(ShopSolution(), "Total");
			SourceTreeModifier modifier = new SourceTreeModifier();
			SourceTreeModificationRuleCollection rules = new SourceTreeModificationRuleCollection();
			rules.Add(new RenameRule());
			modifier.SetRules(rules);
			LanguageElement result = modifier.Translate(method);
			// All three sum references in Total are renamed in the result, while the original
			// method still has all three.
			Assert.Equal(3, result.AllDescendants().Count(e => e is ElementReferenceExpression && e.Name == "total"));
			Assert.Equal(0, result.AllDescendants().Count(e => e is ElementReferenceExpression && e.Name == "sum"));
			Assert.Equal(3, method.AllDescendants().Count(e => e is ElementReferenceExpression && e.Name == "sum"));
		}

		[Fact]
		public void CommentsFollowTheLanguage() {
			// The Basic builder starts with an apostrophe and joins the parts with no separator;
			// C# starts with a double slash.
			Assert.Equal("' ReturnsTotal", new CommentBuilder(LanguageService.Basic).GetComment("Returns", "Total"));
			Assert.Equal("// Returns", new CommentBuilder(LanguageService.CSharp).GetComment("Returns"));
		}
	}
}
