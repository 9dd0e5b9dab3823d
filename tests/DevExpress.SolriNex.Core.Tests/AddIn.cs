/*
 * Supplies the plug-in that the core tests load and the AddIn that hosts it. AddIn writes the
 * given files into a fresh temporary folder, points the add-in's registry values at this
 * assembly's folder and at a settings folder inside its own, then creates the package in a host
 * and ends startup. InitializePlugIn builds its extensions on one shared container and runs
 * BeginInit and EndInit on each, and FinalizePlugIn disposes them. Dispose closes the host and
 * removes the registry key and the folder.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers;
using DevExpress.SolriNex.StructuralParser;
using Microsoft.Win32;
using VisualStudio;

[assembly: ZenmeRixAssembly(ZenmeRixAssemblyType.PlugIn)]

namespace DevExpress.SolriNex.Core.Tests {
	/// <summary>A plug-in as an author writes one: its components are set up as the designer's code does.</summary>
	public class CoreTestPlugIn : IPlugIn {
		/// <summary>
		/// The extensions are built on this container, which FinalizePlugIn disposes.
		/// </summary>
		Container _Components;
		public void InitializePlugIn() {
			_Components = new Container();
			Add(new GreetingStringProvider(_Components) { ProviderName = "Greeting" });
			Add(new TypesDynamicListProvider(_Components) { ProviderName = "Types" });
			Add(new TodoIssueProvider(_Components) { ProviderName = "Todo" });
			Add(new DeadCodeIssueProvider(_Components) { ProviderName = "Dead Code" });
			Add(new ModeStateProvider(_Components) { ProviderName = "Insert" });
			Add(new ModeStateProvider(_Components) { ProviderName = "Overwrite" });
			Add(new UpperCaseRefactoring(_Components) { ProviderName = "Upper Case" });
			Add(new FirstMethodNavigation(_Components) { ProviderName = "First Method" });
			OrganizeMemberProvider organizer = new OrganizeMemberProvider(_Components) { ProviderName = "Members" };
			organizer.GetSortingRules += delegate(object sender, GetSortingRulesEventArgs ea) {
				ea.AddRule(new FieldsFirstRule { Enabled = true });
				ea.AddRule(new ByNameRule { Enabled = true });
			};
			Add(organizer);
			Add(new FileSharingProvider(_Components) { ProviderName = "File" });
			Add(new FactTestProvider(_Components) { ProviderName = "Facts" });
			DevExpress.ZenmeRix.Achievements.CriteriaProvider lines = new DevExpress.ZenmeRix.Achievements.CriteriaProvider(_Components) { ProviderName = "Lines" };
			// int.Parse throws on text that is not a whole number, so criteria values must be
			// written as integers.
			lines.GetValueFromString += delegate(object sender, DevExpress.ZenmeRix.Achievements.CriteriaValueFromStringEventArgs ea) { ea.Value = int.Parse(ea.StringValue); };
			// Multiplying by 100.0 makes the division floating-point: a value of 1 with a maximum
			// of 3 gives 33.33…, not 33.
			lines.CalculatePropress += delegate(object sender, DevExpress.ZenmeRix.Achievements.CriteriaProgressEventArgs ea) { ea.Progress = (int)ea.Value * 100.0 / (int)ea.MaxValue; };
			Add(lines);
			ColorSettingGroupProvider colors = new ColorSettingGroupProvider(_Components) { Name = "Greeting" };
			((ISupportInitialize)colors).BeginInit();
			colors.Items.Add(new ColorSetting { Name = "Text", DefaultColor = System.Drawing.Color.Red });
			colors.Items.Add(new ColorSetting { Name = "Back", DefaultColor = System.Drawing.Color.Black });
			((ISupportInitialize)colors).EndInit();
			StatusBar = new StatusBarEngine();
			SolriNex.Interfaces.RegisterStatusBarEngine(StatusBar);
			Action greet = new Action(_Components);
			((ISupportInitialize)greet).BeginInit();
			greet.ActionName = "InsertGreeting";
			greet.ButtonText = "Insert Greeting";
			greet.RegisterInVS = true;
			// The action is enabled only while a text document is active, so the tests find the
			// command unavailable before any file is opened.
			greet.BeforeQueryStatus += delegate(QueryStatusEventArgs ea) { greet.Enabled = SolriNex.Documents.ActiveTextDocument != null; };
			greet.Execute += delegate(ExecuteEventArgs ea) {
				string text = SolriNex.Strings.Expand("// «?Greeting(" + ea.Parameters[0].Value + ")»\n");
				SolriNex.TextBuffers.Active.SetText(new SourceRange(1, 1, 1, 1), text);
			};
			((ISupportInitialize)greet).EndInit();
		}
		static void Add(PlugInExtension extension) {
			((ISupportInitialize)extension).BeginInit();
			((ISupportInitialize)extension).EndInit();
		}
		/// <summary>
		/// Disposes the extensions before it unregisters the status bar engine that
		/// InitializePlugIn registered.
		/// </summary>
		public void FinalizePlugIn() {
			_Components.Dispose();
			SolriNex.Interfaces.UnregisterStatusBarEngine();
		}
		/// <summary>The engine this plug-in gives the core.</summary>
		public static StatusBarEngine StatusBar;
	}
	public class GreetingStringProvider : StringProviderBase {
		public GreetingStringProvider(IContainer container) {
			// Adding itself to the container ties its disposal to the container's.
			container.Add(this);
		}
		protected override string ExtensionCategory { get { return "String"; } }
		public override bool IsLanguageSupported(string languageID) { return true; }
		public override string StringValue {
			get {
				GetStringEventArgs ea = GetStringArgs();
				return "Hello, " + string.Join(" and ", ea.Parameters.GetValues());
			}
		}
	}
	public class TypesDynamicListProvider : DynamicListProviderBase {
		public TypesDynamicListProvider(IContainer container) {
			container.Add(this);
		}
		protected override string ExtensionCategory { get { return "DynamicList"; } }
		public override bool IsLanguageSupported(string languageID) { return true; }
		public override bool SupportsDynamicLists { get { return false; } }
		public override DynamicListCollection OnGetNamedLists(string name, string languageID) { return null; }
		public override DynamicListCollection OnGetLists() { return null; }
		/// <summary>
		/// Returns null for the neutral language and the same list for every other ID, so one set
		/// of entries serves all real languages.
		/// </summary>
		public override LanguageDynamicLists OnGetLanguageDynamicLists(string languageID) {
			if (languageID == "*Neutral*")
				return null;
			DynamicList list = new DynamicList();
			list.TemplateVariable = "Type";
			// The third argument is the namespace that a match declares: s brings in System, and i
			// brings in none.
			list.Add(new DynamicEntry("s", "string", "System"));
			list.Add(new DynamicEntry("i", "int"));
			DynamicListVariable variable = new DynamicListVariable("Type");
			variable.DynamicLists.Add(list);
			LanguageDynamicLists result = new LanguageDynamicLists(languageID);
			result.Add(variable);
			return result;
		}
	}
	/// <summary>Finds the lines of a file that hold "TODO".</summary>
	public class TodoIssueProvider : CodeIssueProvider {
		public TodoIssueProvider(IContainer container) {
			container.Add(this);
			CheckCodeIssues += delegate(object sender, CheckCodeIssuesEventArgs ea) {
				string[] lines = File.ReadAllLines(((SourceFile)ea.Scope).FilePath);
				for (int i = 0; i < lines.Length; i++)
					if (lines[i].Contains("TODO"))
						ea.AddIssue(CodeIssueType.CodeSmell, new SourceRange(i + 1, lines[i].IndexOf("TODO") + 1, i + 1, lines[i].IndexOf("TODO") + 5), "To do");
			};
		}
	}

	/// <summary>
	/// The host stand-in over a solution folder of real files, with the add-in's settings in the user's registry:
	/// its plug-ins folder is this assembly's folder.
	/// </summary>
	public sealed class AddIn : IDisposable {
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		/// <summary>
		/// A GUID in "N" form gives each instance its own folder, so tests do not share files.
		/// </summary>
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "core-" + Guid.NewGuid().ToString("N"));
		public VisualStudioHost Host;

		/// <summary>
		/// Files come as path and text pairs, and the i + 1 bound skips a trailing path that has no
		/// text.
		/// </summary>
		public AddIn(params string[] files) {
			// Clearing the key first drops settings left by an earlier run, and the false argument
			// keeps a missing key from throwing.
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Folder);
			for (int i = 0; i + 1 < files.Length; i += 2) {
				Directory.CreateDirectory(Path.GetDirectoryName(PathOf(files[i])));
				File.WriteAllText(PathOf(files[i]), files[i + 1]);
			}
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot)) {
				// PlugInsPath is set to this test assembly's folder, and SettingsPath lies inside
				// Folder, so Dispose removes it along with the files.
				key.SetValue("PlugInsPath", Path.GetDirectoryName(typeof(AddIn).Assembly.Location));
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			}
			Host = new VisualStudioHost(Folder);
			Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, PackageGuid);
			Host.StartupComplete();
		}
		public string PathOf(string file) {
			return Path.Combine(Folder, file.Replace('/', Path.DirectorySeparatorChar));
		}
		public EnvDTE.Document Open(string file) {
			return Host.DTE.Documents.Open(PathOf(file), "Auto", false);
		}
		public void Dispose() {
			Host.Close();
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}
}
