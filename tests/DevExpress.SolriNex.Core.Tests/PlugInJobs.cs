/*
 * Supplies the plug-in extensions that the core tests load: a state, a refactoring, a navigation,
 * sorting rules, a status bar engine, an add-item wizard, an options page, a sharing provider with
 * its sign-in, a unit test provider and a code issue provider. Several of them add themselves to
 * the container passed to their constructor. They do their work in handlers wired up there, so the
 * core reaches them through its events. Tests in the other files reach several of them through the
 * core by name and check the results these classes produce.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.StatusBar;

namespace DevExpress.SolriNex.Core.Tests {
	/// <summary>A state a plug-in pushes while its mode is on.</summary>
	public class ModeStateProvider : StateProviderBase {
		/// <summary>
		/// Once added, the provider is disposed with the container, as System.ComponentModel
		/// containers dispose their components.
		/// </summary>
		public ModeStateProvider(IContainer container) {
			container.Add(this);
		}
		protected override string ExtensionCategory { get { return StateServices.ExtensionCategory; } }
		public override bool IsLanguageSupported(string languageID) { return true; }
		protected override void RegisterState() { }
		/// <summary>
		/// Activity is not kept here: IsActive, Activate and Deactivate all go to the core's state
		/// stack, which decides what is on.
		/// </summary>
		public override bool IsActive { get { return SolriNex.States.IsActive(this); } }
		public override void Activate() { SolriNex.States.ActivateState(this); }
		public override void Deactivate() { SolriNex.States.DeactivateState(this); }
		public override void Suspend() { }
		public override void Resume() { }
		public override ContextProviderBase StateContext { get { return null; } }
	}

	/// <summary>A refactoring available while a document is open; it turns itself on once set up.</summary>
	public class UpperCaseRefactoring : RefactoringProviderBase {
		public UpperCaseRefactoring(IContainer container) {
			container.Add(this);
		}
		protected override string ExtensionCategory { get { return "Refactoring"; } }
		public override bool IsLanguageSupported(string languageID) { return true; }
		/// <summary>
		/// Switching on at set-up and off in Dispose means the refactoring is listed only while its
		/// plug-in is loaded; the tests expect the active list to be empty once the add-in is
		/// disposed.
		/// </summary>
		protected override void InitializeExtension() {
			Activate();
		}
		protected override void Dispose(bool disposing) {
			Deactivate();
			base.Dispose(disposing);
		}
		public override RefactoringAvailability GetAvailability() {
			// Available only while a text document is active, so it is unavailable before any file
			// is opened.
			return SolriNex.Documents.ActiveTextDocument == null ? RefactoringAvailability.NotAvailable : RefactoringAvailability.Available;
		}
		public override void Execute() {
			TextBuffer buffer = (TextBuffer)SolriNex.TextBuffers.Active;
			buffer.SetText(new SourceRange(1, 1, buffer.LineCount, buffer.GetLineLength(buffer.LineCount) + 1), buffer.Text.ToUpperInvariant());
		}
		public override void Cancel() { }
		public override void ShowRefactoringPreview(Rectangle menuRect) { }
		/// <summary>
		/// Shows no preview: there are no rectangles and no legend.
		/// </summary>
		public override void ShowRefactoringPreview(Rectangle menuRect, out Rectangle[] previewRectangles, out HintSurface hintLegend) {
			previewRectangles = new Rectangle[0];
			hintLegend = null;
		}
		public override void HideRefactoringPreview(Rectangle menuRect) { }
	}

	/// <summary>Goes to the declaration a plug-in picked: the first method of the file it names.</summary>
	public class FirstMethodNavigation : NavigationProviderBase {
		public FirstMethodNavigation(IContainer container) {
			container.Add(this);
			// The Apply handler looks up the file named by Target and completes its parse if
			// needed. It then navigates to the first Method met in descent order; a file with no
			// method leaves the caret where it is.
			Apply += delegate {
				SourceFile file = SolriNex.Source.ActiveSolution.FindSourceFile(Target);
				SolriNex.Source.ActiveSolution.CompleteElementIfNeeded(file);
				foreach (LanguageElement element in file.AllDescendants())
					if (element is Method) {
						SolriNex.Navigation.Navigate(element);
						return;
					}
			};
		}
		/// <summary>
		/// A full file path, set by the caller before the navigation runs.
		/// </summary>
		public string Target { get; set; }
		protected override string ExtensionCategory { get { return NavigationServices.ExtensionName; } }
	}

	/// <summary>Members by name, and fields before the rest (the rule a code cleanup sorts a type's members by).</summary>
	public class ByNameRule : SortingRule {
		/// <summary>
		/// Only members are compared by this rule.
		/// </summary>
		protected override bool CanCompare(LanguageElement element) { return element is Member; }
		/// <summary>
		/// Ordinal comparison: upper-case names sort before lower-case ones, and "a" comes before
		/// "b".
		/// </summary>
		protected override int CompareInternal(LanguageElement x, LanguageElement y) { return string.CompareOrdinal(x.Name, y.Name); }
		public override string Name { get { return "By name"; } }
		public override List<CriteriaScope> Scopes { get { return new List<CriteriaScope> { CriteriaScope.Type }; } }
	}
	public class FieldsFirstRule : SortingRule {
		/// <summary>
		/// Applies to variables only; it returns 0 for two of them, which leaves their order to the
		/// next rule.
		/// </summary>
		protected override bool CanCompare(LanguageElement element) { return element is BaseVariable; }
		protected override int CompareInternal(LanguageElement x, LanguageElement y) { return 0; }
		public override string Name { get { return "Fields first"; } }
		public override List<CriteriaScope> Scopes { get { return new List<CriteriaScope> { CriteriaScope.Type }; } }
	}

	/// <summary>A status bar as the engine that shows it: sectors by name.</summary>
	public class StatusBarEngine : IStatusBarEngine {
		class Sector : IStatusBarSector {
			public string Name { get; set; }
		}
		/// <summary>
		/// Sectors are kept in the order they were added; names need not be unique, and FindSector
		/// returns the first match or null.
		/// </summary>
		public readonly List<IStatusBarSector> Sectors = new List<IStatusBarSector>();
		public IStatusBarSector AddSector(string name) {
			Sector result = new Sector { Name = name };
			Sectors.Add(result);
			return result;
		}
		/// <summary>
		/// Icons and hints are ignored, so these overloads only add a named sector.
		/// </summary>
		public IStatusBarSector AddSectorWithIcon(string name, object icon, object hintContent) { return AddSector(name); }
		public IStatusBarSector AddSectorWithIcon(string name, object icon, object hintContent, bool useHintSettings) { return AddSector(name); }
		/// <summary>
		/// A name with no sector passes null to List.Remove, which removes nothing.
		/// </summary>
		public void RemoveSector(string name) { Sectors.Remove(FindSector(name)); }
		public void RemoveSector(IStatusBarSector sector) { Sectors.Remove(sector); }
		public IStatusBarSector FindSector(string name) { return Sectors.Find(delegate(IStatusBarSector sector) { return sector.Name == name; }); }
		/// <summary>
		/// Returns the existing sector when the name is present, so calling it twice yields the
		/// same object.
		/// </summary>
		public IStatusBarSector FindSectorOrCreate(string name) { return FindSector(name) ?? AddSector(name); }
	}
}

namespace DevExpress.SolriNex.Core.Tests {
	/// <summary>An add-item wizard: writes a class named by its first parameter at the item's place and adds it to the project.</summary>
	public class ClassItemWizard : EnvDTE.IDTWizard {
		/// <summary>
		/// The context of the latest run, kept so that a test can inspect what the host passed.
		/// </summary>
		public static object[] LastContext;
		public void Execute(object Application, IntPtr hwndOwner, ref object[] ContextParams, ref object[] CustomParams, ref EnvDTE.wizardResult retval) {
			LastContext = ContextParams;
			// ContextParams[3] is the path to write and [2] holds the project items to add it to.
			// CustomParams[0] names the class and [1] is the Count initializer, so "Foo" and 3
			// give "class Foo {\n\tint Count = 3;\n}\n".
			string location = (string)ContextParams[3];
			System.IO.File.WriteAllText(location, "class " + CustomParams[0] + " {\n\tint Count = " + CustomParams[1] + ";\n}\n");
			((EnvDTE.ProjectItems)ContextParams[2]).AddFromFile(location);
			retval = EnvDTE.wizardResult.wizardResultSuccess;
		}
	}
}

namespace DevExpress.SolriNex.Core.Tests {
	/// <summary>A plug-in's options page: its greeting, kept in the page's storage.</summary>
	[UserLevel(UserLevel.Advanced)]
	public class GreetingOptionsPage : OptionsPage {
		public static string GetCategory() { return "Editor"; }
		public static string GetPageName() { return "Greeting"; }
		public string Greeting { get; set; }
		public GreetingOptionsPage() {
			// Reading with a default of Hello means an empty storage gives Hello. CommitChanges
			// writes the current greeting under the same section and key, so the next PreparePage
			// reads it back.
			PreparePage += delegate(object sender, OptionsPageStorageEventArgs ea) { Greeting = ea.Storage.ReadString("Greeting", "Text", "Hello"); };
			CommitChanges += delegate(object sender, CommitChangesEventArgs ea) { ea.Storage.WriteString("Greeting", "Text", Greeting); };
		}
	}
}

namespace DevExpress.SolriNex.Core.Tests {
	using DevExpress.SolriNex.Core.Sharing;
	/// <summary>A sign-in: a token, valid when it is not empty.</summary>
	public class TokenInfo : AuthorizationInfo {
		/// <summary>
		/// Parameters by name; assigning a name again replaces its value.
		/// </summary>
		readonly Dictionary<string, string> _Parameters = new Dictionary<string, string>();
		public override void AssignParameter(string name, string value) { _Parameters[name] = value; }
		public override Dictionary<string, string> GetParameters() { return _Parameters; }
		/// <summary>
		/// Valid only with a Token that is not empty, so an empty token fails.
		/// </summary>
		public override bool IsValid { get { return _Parameters.ContainsKey("Token") && _Parameters["Token"].Length > 0; } }
	}
	/// <summary>The sign-in control: once shown it signs in with the token it is given.</summary>
	public class TokenAuthorizationControl : AuthorizationControl {
		public string Token { get; set; }
		public override void Activate() {
			TokenInfo info = new TokenInfo();
			// A null Token is sent as an empty string, which TokenInfo reports as not valid;
			// OnAuthenticated hands the info to its listeners.
			info.AssignParameter("Token", Token ?? string.Empty);
			OnAuthenticated(info);
		}
	}
	/// <summary>Shares messages to a file once signed in.</summary>
	public class FileSharingProvider : SharingProvider {
		/// <summary>
		/// Null until an authorization has been processed.
		/// </summary>
		public string Token;
		public FileSharingProvider(IContainer container) : base(container) {
			// ObtainAuthorizationControl supplies a TokenAuthorizationControl, and
			// ProcessAuthorization keeps the Token parameter. CheckAuthorization reports
			// authorized once any token is kept, even an empty one. PostMessage appends a line
			// "token: message" to Target.
			ObtainAuthorizationControl += delegate(object sender, AuthorizationControlEventArgs ea) { ea.Control = new TokenAuthorizationControl(); };
			ProcessAuthorization += delegate(object sender, ProcessAuthorizationEventArgs ea) { Token = ea.Info.GetParameters()["Token"]; };
			CheckAuthorization += delegate(object sender, CheckSharingAuthorizationEventArgs ea) { ea.Handled = Token != null; };
			PostMessage += delegate(object sender, PostSharingMessageEventArgs ea) { System.IO.File.AppendAllText(Target, Token + ": " + ea.Message + "\n"); };
		}
		public string Target { get; set; }
	}
}

namespace DevExpress.SolriNex.Core.Tests {
	using DevExpress.SolriNex.Core.Testing;
	/// <summary>A test framework's provider: [Fact] methods are tests, Skip ignores them; it runs where xunit.core is.</summary>
	public class FactTestProvider : UnitTestProvider {
		/// <summary>
		/// Finds the first attribute whose name equals the given one exactly; an element that
		/// carries no attributes gives false, with found left null.
		/// </summary>
		static bool HasAttribute(IElement element, string name, out IAttributeElement found) {
			found = null;
			IHasAttributes owner = element as IHasAttributes;
			if (owner != null)
				foreach (IAttributeElement attribute in owner.Attributes)
					if (attribute.Name == name) {
						found = attribute;
						return true;
					}
			return false;
		}
		public FactTestProvider(IContainer container) {
			container.Add(this);
			// A type is a fixture when any of its children carries Fact.
			IsTestFixture += delegate(object sender, IsTestFixtureEventArgs ea) {
				IAttributeElement attribute;
				foreach (IElement member in ea.Type.AllChildren)
					if (HasAttribute(member, "Fact", out attribute))
						ea.TypeIsTestFixture = true;
			};
			CheckTestMethod += delegate(object sender, AddTestMethodEventArgs ea) {
				IAttributeElement attribute;
				ea.IsTestMethod = HasAttribute(ea.Method, "Fact", out attribute);
				// attribute is null only when IsTestMethod is false, and the && stops before it is
				// used; a Fact with any arguments, such as a Skip, marks the test ignored.
				ea.IsIgnored = ea.IsTestMethod && attribute.Args.Count > 0;
			};
			// The framework folder is the one holding the loaded xunit assembly.
			FindFrameworkPath += delegate { return System.IO.Path.GetDirectoryName(typeof(Xunit.FactAttribute).Assembly.Location); };
			CanExecute += delegate(CanExecuteEventArgs ea) { return ea.CheckFrameworkAssemblies(2, 4, true, "xunit.core"); };
			// Running tests does nothing here.
			ExecuteTestsHandler = delegate { };
		}
	}
}

namespace DevExpress.SolriNex.Core.Tests {
	/// <summary>Reports dead code: unused locals, parameters and private fields, and unused private members.</summary>
	public class DeadCodeIssueProvider : CodeIssueProvider {
		public DeadCodeIssueProvider(IContainer container) {
			container.Add(this);
			// Both searchers report into the same event args, the unused-local one first.
			CheckCodeIssues += delegate(object sender, CheckCodeIssuesEventArgs ea) {
				new UnusedLocalIssueSearcher().CheckCodeIssues(ea);
				new UnusedPrivateMethodIssueSearcher().CheckCodeIssues(ea);
			};
		}
	}
}
