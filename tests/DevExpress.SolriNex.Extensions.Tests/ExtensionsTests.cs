/*
 * Marked as a plug-in assembly, so the loader started by AddIn finds ExtensionsTestPlugIn in this
 * assembly's folder and runs InitializePlugIn. The plug-in registers an "InFile" context provider
 * and a "Names" dynamic list provider, and the tests query them through the core facade rather
 * than directly. AddIn rewrites the per-user registry settings, starts the host with the shell
 * package and opens one file, so the context handler has an active document to read. The metric
 * tests use CodeMetricProvider without a host, while the duplicate-line and caret tests read the
 * document AddIn opened.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.Win32;
using VisualStudio;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

[assembly: ZenmeRixAssembly(ZenmeRixAssemblyType.PlugIn)]

namespace DevExpress.SolriNex.Extensions.Tests {
	/// <summary>A plug-in with the extension components, set up as the designer's code does.</summary>
	public class ExtensionsTestPlugIn : IPlugIn {
		/// <summary>
		/// Owns both providers; FinalizePlugIn disposes it and them together.
		/// </summary>
		Container _Components;
		public void InitializePlugIn() {
			_Components = new Container();
			ContextProvider inFile = new ContextProvider(_Components);
			((ISupportInitialize)inFile).BeginInit();
			// The tests address the providers by these names, e.g. "InFile(A.cs)" and Get("Names",
			// ...).
			inFile.ProviderName = "InFile";
			inFile.ContextSatisfied += delegate(ContextSatisfiedEventArgs ea) {
				TextDocument document = Facade.Documents.ActiveTextDocument;
				// With no active document the context fails; otherwise the file name must equal
				// the first parameter exactly, so "InFile(A.cs)" holds while A.cs is open and
				// "InFile(B.cs)" does not.
				ea.Satisfied = document != null && Path.GetFileName(document.FullName) == ea.Parameters[0].Value;
			};
			((ISupportInitialize)inFile).EndInit();
			DynamicListProvider lists = new DynamicListProvider(_Components);
			((ISupportInitialize)lists).BeginInit();
			lists.ProviderName = "Names";
			// Each call answers with one list: its variable is the requested name, its comment the
			// language, and one entry keyed by the language.
			lists.GetNamedLists += delegate(GetNamedDynamicListsEventArgs ea) {
				DynamicList list = new DynamicList();
				list.TemplateVariable = ea.Name;
				list.Comment = ea.LanguageID;
				// An empty language id becomes the key "neutral", which the second list of the
				// test carries.
				list.Add(ea.LanguageID.Length == 0 ? "neutral" : ea.LanguageID, ea.Name);
				ea.Lists = new DynamicListCollection();
				ea.Lists.Add(list);
			};
			((ISupportInitialize)lists).EndInit();
		}
		/// <summary>
		/// Disposing the container releases every provider created on it.
		/// </summary>
		public void FinalizePlugIn() {
			_Components.Dispose();
		}
	}

	public sealed class AddIn : IDisposable {
		/// <summary>
		/// Deleted both before the start and in Dispose, so each test begins and ends without
		/// settings left from another.
		/// </summary>
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		/// <summary>
		/// A new GUID per instance keeps the folders of separate tests apart.
		/// </summary>
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "ext-" + Guid.NewGuid().ToString("N"));
		public VisualStudioHost Host;
		public AddIn(string file, string text) {
			// Passing false makes the delete a no-op when the key is missing.
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Folder);
			File.WriteAllText(Path.Combine(Folder, file), text);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot)) {
				// Points the loader at this assembly's folder, which is how the plug-in above gets
				// loaded; settings go under the temporary folder.
				key.SetValue("PlugInsPath", Path.GetDirectoryName(typeof(AddIn).Assembly.Location));
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			}
			// Order matters: the package is created and startup completed before the file is
			// opened, so the opened document becomes the active one.
			Host = new VisualStudioHost(Folder);
			Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79"));
			Host.StartupComplete();
			Host.DTE.Documents.Open(Path.Combine(Folder, file), "Auto", false);
		}
		/// <summary>
		/// Closes the host before deleting the folder it works in, then removes the registry key.
		/// </summary>
		public void Dispose() {
			Host.Close();
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}

	public class ExtensionsTests {
		/// <summary>
		/// Short spans one line and Long four (its header, two statements and the brace); the tests
		/// parse this text and AddIn also opens it as A.cs.
		/// </summary>
		const string Code = "class A {\n\tvoid Short() { }\n\tvoid Long() {\n\t\tint i = 0;\n\t\ti++;\n\t}\n}\n";

		[Fact]
		public void AContextProviderOfAPlugInAnswersTheCoresContextChecks() {
			using (new AddIn("A.cs", Code)) {
				Assert.True(Facade.Context.Satisfied("InFile(A.cs)", true));
				Assert.False(Facade.Context.Satisfied("InFile(B.cs)", true));
				// An excluded context must not be satisfied.
				Assert.False(Facade.Context.Satisfied("InFile(A.cs)", false));
			}
		}

		[Fact]
		public void ADynamicListProviderHandsItsNamedListsForTheLanguageAndNeutrally() {
			using (new AddIn("A.cs", Code)) {
				// Two lists are expected, one keyed "CSharp" and one keyed "neutral", from the
				// provider's handler.
				DynamicListCollection lists = Facade.DynamicLists.Get("Names", "Type", "CSharp");

				Assert.Equal(2, lists.Count);
				Assert.True(lists[0].Entries.ContainsKey("CSharp"));
				// The neutral id reaches the handler as an empty language.
				Assert.True(lists[1].Entries.ContainsKey("neutral"));
			}
		}

		[Fact]
		public void TheDefaultMetricComparerPutsTheHighestValueFirst() {
			SourceFile file = SourceFile.Parse(Code, "CSharp");
			List<LanguageElement> methods = new List<LanguageElement>();
			foreach (LanguageElement element in file.AllDescendants())
				if (element is Method)
					methods.Add(element);
			CodeMetricProvider lines = new CodeMetricProvider();
			// The metric is the element's line count, so Long scores 4 and Short 1.
			lines.GetMetricValue += delegate(object sender, GetMetricValueEventArgs ea) { ea.Value = ea.LanguageElement.Range.LineCount; };
			ICodeMetricProvider metric = lines;

			// Sorting with the default comparer must order Long before Short, putting the highest
			// value first.
			methods.Sort((x, y) => metric.Comparer.Compare(x, y));

			Assert.Equal(new string[] { "Long", "Short" }, methods.ConvertAll(m => m.Name).ToArray());
			Assert.Equal(4, metric.GetValue(methods[0]));
		}

		[Fact]
		public void AMetricWithoutAValidityHandlerFindsNoElementValid() {
			ICodeMetricProvider metric = new CodeMetricProvider();

			// Without a validity handler the answer is false even for a parsed file.
			Assert.False(metric.IsValidMetric(SourceFile.Parse(Code, "CSharp")));
		}

		[Fact]
		public void DuplicateLineAndCaretContextReadTheActiveDocument() {
			using (new AddIn("A.cs", Code)) {
				DuplicateLineExtension extension = new DuplicateLineExtension();
				extension.GetDuplicateLine += delegate(object sender, DuplicateLineEventArgs ea) {
					// A statement counts as found only when its trimmed text ends with ';'; the
					// result is the statement twice, joined by a newline.
					ea.Found = ea.Statement.Trim().EndsWith(";");
					ea.Result = ea.Statement + "\n" + ea.Statement;
				};
				DuplicateLineEventArgs args = new DuplicateLineEventArgs(4);
				extension.TriggerGetDuplicateLineEvent(args);
				Assert.True(args.Found, "found: " + args.Statement);
				Assert.Equal("\t\tint i = 0;\n\t\tint i = 0;", args.Result);

				Facade.Documents.ActiveTextView.Caret.MoveTo(new SourcePoint(4, 3));
				CaretContext context = new CaretContext(CaretLocation.InDocComment);
				Assert.True(context.InComment, "in comment");
				Assert.False(context.InString);
				Assert.True(context.InMethod, "in method");
				Assert.True(context.InClass, "in class");
			}
		}
	}
}
