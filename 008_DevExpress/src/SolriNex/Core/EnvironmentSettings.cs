/*
 * Groups the Visual Studio "Environment" options pages into typed wrappers. EnvironmentSettings
 * hands out one wrapper per page. Each wrapper derives from VSSettings, gives its category and
 * page names to that base through the Category and Page overrides, and forwards every property
 * read and write to GetPropertyValue and SetPropertyValue with the option's name. Values travel as
 * object, and getters cast them to the declared type here. All constructors are internal, so
 * outside code reaches the wrappers only through an EnvironmentSettings instance it is handed.
 */
using System;
using EnvDTE;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// Entry point to the Environment option pages; it holds no setting values itself, only the
	/// page wrappers.
	/// </summary>
	public class EnvironmentSettings {
		/// <summary>
		/// Backing field for General, null until the first read; the getter then creates the
		/// wrapper once and returns that same instance on every later read. The other five page
		/// fields below follow the same pattern.
		/// </summary>
		private EnvironmentGeneralSettings _General;
		public EnvironmentGeneralSettings General {
			get {
				if (_General == null)
					_General = new EnvironmentGeneralSettings();
				return _General;
			}
		}
		private EnvironmentDocumentsSettings _Documents;
		public EnvironmentDocumentsSettings Documents {
			get {
				if (_Documents == null)
					_Documents = new EnvironmentDocumentsSettings();
				return _Documents;
			}
		}
		private EnvironmentHelpSettings _Help;
		public EnvironmentHelpSettings Help {
			get {
				if (_Help == null)
					_Help = new EnvironmentHelpSettings();
				return _Help;
			}
		}
		private EnvironmentKeyboardSettings _Keyboard;
		public EnvironmentKeyboardSettings Keyboard {
			get {
				if (_Keyboard == null)
					_Keyboard = new EnvironmentKeyboardSettings();
				return _Keyboard;
			}
		}
		private EnvironmentProjectsAndSolutionSettings _ProjectsAndSolution;
		public EnvironmentProjectsAndSolutionSettings ProjectsAndSolution {
			get {
				if (_ProjectsAndSolution == null)
					_ProjectsAndSolution = new EnvironmentProjectsAndSolutionSettings();
				return _ProjectsAndSolution;
			}
		}
		private EnvironmentTaskListSettings _TaskList;
		public EnvironmentTaskListSettings TaskList {
			get {
				if (_TaskList == null)
					_TaskList = new EnvironmentTaskListSettings();
				return _TaskList;
			}
		}
		/// <summary>
		/// Internal, so instances come only from code inside this assembly.
		/// </summary>
		internal EnvironmentSettings() { }
	}

	/// <summary>
	/// Wrapper for the Environment/TaskList page.
	/// </summary>
	public class EnvironmentTaskListSettings : VSSettings {
		protected override string Category {
			get { return "Environment"; }
		}
		protected override string Page {
			get { return "TaskList"; }
		}
		/// <summary>
		/// The getter unboxes the returned object with a direct cast, so a null result throws
		/// NullReferenceException and a value of another type throws InvalidCastException; every
		/// bool, int, short and enum getter in this file behaves the same way.
		/// </summary>
		public bool ConfirmTaskDeletion {
			get { return (bool)GetPropertyValue("ConfirmTaskDeletion"); }
			set { SetPropertyValue("ConfirmTaskDeletion", value); }
		}
		public bool WarnOnAddingHiddenItem {
			get { return (bool)GetPropertyValue("WarnOnAddingHiddenItem"); }
			set { SetPropertyValue("WarnOnAddingHiddenItem", value); }
		}

		/// <summary>
		/// Kept as object and returned without a cast, so callers must know the runtime shape of
		/// the value themselves.
		/// </summary>
		public object CommentTokens {
			get { return GetPropertyValue("CommentTokens"); }
			set { SetPropertyValue("CommentTokens", value); }
		}
		internal EnvironmentTaskListSettings() : base() { }
	}

	/// <summary>
	/// Wrapper for the Environment/ProjectsAndSolution page.
	/// </summary>
	public class EnvironmentProjectsAndSolutionSettings : VSSettings
	{
		protected override string Category
		{
			get { return "Environment"; }
		}
		protected override string Page
		{
			get { return "ProjectsAndSolution"; }
		}

		/// <summary>
		/// String getters use a reference cast, so a null result comes back as null instead of
		/// throwing.
		/// </summary>
		public string ProjectsLocation
		{
			get { return (string)GetPropertyValue("ProjectsLocation"); }
			set { SetPropertyValue("ProjectsLocation", value); }
		}
		public bool ShowOutputWindowBeforeBuild
		{
			get { return (bool)GetPropertyValue("ShowOutputWindowBeforeBuild"); }
			set { SetPropertyValue("ShowOutputWindowBeforeBuild", value); }
		}
		public bool ShowTaskListAfterBuild
		{
			get { return (bool)GetPropertyValue("ShowTaskListAfterBuild"); }
			set { SetPropertyValue("ShowTaskListAfterBuild", value); }
		}

		/// <summary>
		/// Typed as the EnvDTE vsSaveChanges enum; the getter unboxes the stored value to that
		/// enum.
		/// </summary>
		public vsSaveChanges OnRunOrPreview
		{
			get { return (vsSaveChanges)GetPropertyValue("OnRunOrPreview"); }
			set { SetPropertyValue("OnRunOrPreview", value); }
		}
		internal EnvironmentProjectsAndSolutionSettings() : base() { }
	}

	/// <summary>
	/// Wrapper for the Environment/Keyboard page, exposing only the scheme name.
	/// </summary>
	public class EnvironmentKeyboardSettings : VSSettings
	{
		protected override string Category
		{
			get { return "Environment"; }
		}
		protected override string Page
		{
			get { return "Keyboard"; }
		}

		public string Scheme
		{
			get { return (string)GetPropertyValue("Scheme"); }
			set { SetPropertyValue("Scheme", value); }
		}
		internal EnvironmentKeyboardSettings() : base() { }
	}

	/// <summary>
	/// Wrapper for the Environment/Help page.
	/// </summary>
	public class EnvironmentHelpSettings : VSSettings
	{
		protected override string Category
		{
			get { return "Environment"; }
		}
		protected override string Page
		{
			get { return "Help"; }
		}

		/// <summary>
		/// Exposed as a plain int; the code gives the number no further meaning.
		/// </summary>
		public int PreferredLanguage
		{
			get { return (int)GetPropertyValue("PreferredLanguage"); }
			set { SetPropertyValue("PreferredLanguage", value); }
		}
		public string PreferredCollection
		{
			get { return (string)GetPropertyValue("PreferredCollection"); }
			set { SetPropertyValue("PreferredCollection", value); }
		}
		public bool External
		{
			get { return (bool)GetPropertyValue("External"); }
			set { SetPropertyValue("External", value); }
		}
		internal EnvironmentHelpSettings() : base() { }
	}

	/// <summary>
	/// Wrapper for the Environment/Documents page.
	/// </summary>
	public class EnvironmentDocumentsSettings : VSSettings
	{
		protected override string Category
		{
			get { return "Environment"; }
		}
		protected override string Page
		{
			get { return "Documents"; }
		}
		public bool ReuseSavedActiveDocWindow
		{
			get { return (bool)GetPropertyValue("ReuseSavedActiveDocWindow"); }
			set { SetPropertyValue("ReuseSavedActiveDocWindow", value); }
		}

		public bool DetectFileChangesOutsideIDE
		{
			get { return (bool)GetPropertyValue("DetectFileChangesOutsideIDE"); }
			set { SetPropertyValue("DetectFileChangesOutsideIDE", value); }
		}
		public bool AutoloadExternalChanges
		{
			get { return (bool)GetPropertyValue("AutoloadExternalChanges"); }
			set { SetPropertyValue("AutoloadExternalChanges", value); }
		}
		public bool InitializeOpenFileFromCurrentDocument
		{
			get { return (bool)GetPropertyValue("InitializeOpenFileFromCurrentDocument"); }
			set { SetPropertyValue("InitializeOpenFileFromCurrentDocument", value); }
		}
		/// <summary>
		/// Read as int, unlike the item-count properties on the General page, which are read as
		/// short.
		/// </summary>
		public int MiscFilesProjectSavesLastNItems
		{
			get { return (int)GetPropertyValue("MiscFilesProjectSavesLastNItems"); }
			set { SetPropertyValue("MiscFilesProjectSavesLastNItems", value); }
		}
		public bool FindReplaceShowMessageBoxes
		{
			get { return (bool)GetPropertyValue("FindReplaceShowMessageBoxes"); }
			set { SetPropertyValue("FindReplaceShowMessageBoxes", value); }
		}
		public bool FindReplaceInitializeFromEditor
		{
			get { return (bool)GetPropertyValue("FindReplaceInitializeFromEditor"); }
			set { SetPropertyValue("FindReplaceInitializeFromEditor", value); }
		}
		internal EnvironmentDocumentsSettings() : base() { }
	}

	/// <summary>
	/// Wrapper for the Environment/General page.
	/// </summary>
	public class EnvironmentGeneralSettings : VSSettings
	{
		protected override string Category
		{
			get { return "Environment"; }
		}
		protected override string Page
		{
			get { return "General"; }
		}
		/// <summary>
		/// Marked obsolete and hidden from editor completion; its message points callers to the
		/// start-up methods on VSSettings instead.
		/// </summary>
		[Obsolete("Use SolriNex.VSSettings.GetAtStartUpValue() and SolriNex.VSSettings.SetAtStartUpValue(). This property is incompatible with Visual Studio 2005 and higher."), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public vsStartUp AtStartup
		{
			// Reads and writes the page property "OnStartup", not one named after this member, and
			// converts it to the EnvDTE vsStartUp enum.
			get { return (vsStartUp)GetPropertyValue("OnStartup"); }
			set { SetPropertyValue("OnStartup", value); }
		}
		public bool ShowStatusBar
		{
			get { return (bool)GetPropertyValue("ShowStatusBar"); }
			set { SetPropertyValue("ShowStatusBar", value); }
		}
		public bool Animations
		{
			get { return (bool)GetPropertyValue("Animations"); }
			set { SetPropertyValue("Animations", value); }
		}
		/// <summary>
		/// Unboxed as short, so the page must hand back a boxed Int16; a boxed Int32 here would
		/// throw InvalidCastException.
		/// </summary>
		public short AnimationSpeed
		{
			get { return (short)GetPropertyValue("AnimationSpeed"); }
			set { SetPropertyValue("AnimationSpeed", value); }
		}
		public bool ShowCommandWindowCompletion
		{
			get { return (bool)GetPropertyValue("ShowCommandWindowCompletion"); }
			set { SetPropertyValue("ShowCommandWindowCompletion", value); }
		}

		/// <summary>
		/// Also read as short, with the same unboxing rule as AnimationSpeed.
		/// </summary>
		public short WindowMenuContainsNItems
		{
			get { return (short)GetPropertyValue("WindowMenuContainsNItems"); }
			set { SetPropertyValue("WindowMenuContainsNItems", value); }
		}

		public short MRUListContainsNItems
		{
			get { return (short)GetPropertyValue("MRUListContainsNItems"); }
			set { SetPropertyValue("MRUListContainsNItems", value); }
		}
		public bool CloseButtonActiveTabOnly
		{
			get { return (bool)GetPropertyValue("CloseButtonActiveTabOnly"); }
			set { SetPropertyValue("CloseButtonActiveTabOnly", value); }
		}
		public bool AutohidePinActiveTabOnly
		{
			get { return (bool)GetPropertyValue("AutohidePinActiveTabOnly"); }
			set { SetPropertyValue("AutohidePinActiveTabOnly", value); }
		}
		internal EnvironmentGeneralSettings() : base() { }
	}
}
