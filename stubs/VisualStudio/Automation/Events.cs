// Stand-in of the host's automation events (EnvDTE.Events): solution and document events, raised by the
// solution and the documents as they open, close and save.
using System;
using System.Collections.Generic;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class HostEvents : Events {
		readonly Dte _DTE;
		readonly SolutionEventSource _Solution = new SolutionEventSource();
		readonly List<DocumentEventSource> _DocumentEvents = new List<DocumentEventSource>();
		readonly List<CommandEventSource> _CommandEvents = new List<CommandEventSource>();

		readonly BuildEventSource _Build = new BuildEventSource();
		readonly DebuggerEventSource _Debugger = new DebuggerEventSource();
		readonly DTEEventSource _DTEEvents = new DTEEventSource();
		readonly WindowEventSource _Windows = new WindowEventSource();
		readonly TextEditorEventSource _TextEditor = new TextEditorEventSource();
		readonly ProjectItemsEventSource _MiscFiles = new ProjectItemsEventSource(), _SolutionItems = new ProjectItemsEventSource();
		readonly ProjectItemsEventSource _CSharpItems = new ProjectItemsEventSource(), _BasicItems = new ProjectItemsEventSource();

		public HostEvents(Dte dte) {
			_DTE = dte;
		}
		internal SolutionEventSource Solution { get { return _Solution; } }
		public SolutionEvents SolutionEvents { get { return _Solution; } }
		public BuildEvents BuildEvents { get { return _Build; } }
		internal BuildEventSource Build { get { return _Build; } }
		public DebuggerEvents DebuggerEvents { get { return _Debugger; } }
		internal DebuggerEventSource Debugger { get { return _Debugger; } }
		public DTEEvents DTEEvents { get { return _DTEEvents; } }
		internal DTEEventSource DTE { get { return _DTEEvents; } }
		internal WindowEventSource Windows { get { return _Windows; } }
		internal TextEditorEventSource TextEditor { get { return _TextEditor; } }
		/// <summary>Events of every window (the filter is not kept: the host raises them for document windows).</summary>
		public WindowEvents get_WindowEvents(Window WindowFilter) { return _Windows; }
		public TextEditorEvents get_TextEditorEvents(TextDocument TextDocumentFilter) { return _TextEditor; }
		// The host has no Find, no output window and no selection of its own: nothing raises these events.
		public FindEvents FindEvents { get { return new FindEventSource(); } }
		public OutputWindowEvents get_OutputWindowEvents(string Pane) { return new OutputWindowEventSource(); }
		public SelectionEvents SelectionEvents { get { return new SelectionEventSource(); } }
		public ProjectItemsEvents MiscFilesEvents { get { return _MiscFiles; } }
		public ProjectItemsEvents SolutionItemsEvents { get { return _SolutionItems; } }
		/// <summary>The project item events of a language the host has ("CSharpProjectItemsEvents", "VBProjectItemsEvents").</summary>
		public object GetObject(string Name) {
			switch (Name) {
				case "CSharpProjectItemsEvents": return _CSharpItems;
				case "VBProjectItemsEvents": return _BasicItems;
			}
			throw new ArgumentException("No such object", "Name");
		}
		/// <summary>The item events of the project's language.</summary>
		internal ProjectItemsEventSource ItemsOf(Project project) {
			string extension = System.IO.Path.GetExtension(project.FullName).ToLowerInvariant();
			return extension == ".csproj" ? _CSharpItems : extension == ".vbproj" ? _BasicItems : null;
		}
		/// <summary>
		/// Events of one document, or of all documents when the filter is null.
		/// </summary>
		public DocumentEvents get_DocumentEvents(Document Document) {
			DocumentEventSource source = new DocumentEventSource(Document);
			_DocumentEvents.Add(source);
			return source;
		}
		/// <summary>Events of one command (its group and id), or of all commands when the group is null.</summary>
		public CommandEvents get_CommandEvents(string Guid, int ID) {
			CommandEventSource source = new CommandEventSource(Guid, ID);
			_CommandEvents.Add(source);
			return source;
		}
		/// <summary>Before a command runs: false when a handler cancelled it.</summary>
		internal bool OnCommandExecuting(string guid, int id) {
			bool cancel = false;
			foreach (CommandEventSource source in _CommandEvents.ToArray())
				source.OnBeforeExecute(guid, id, ref cancel);
			return !cancel;
		}
		internal void OnCommandExecuted(string guid, int id) {
			foreach (CommandEventSource source in _CommandEvents.ToArray())
				source.OnAfterExecute(guid, id);
		}
		internal void OnDocumentOpening(string path, bool readOnly) {
			foreach (DocumentEventSource source in _DocumentEvents.ToArray())
				source.OnDocumentOpening(path, readOnly);
		}
		internal void OnDocumentOpened(Document document) {
			foreach (DocumentEventSource source in _DocumentEvents.ToArray())
				source.OnDocumentOpened(document);
		}
		internal void OnDocumentClosing(Document document) {
			foreach (DocumentEventSource source in _DocumentEvents.ToArray())
				source.OnDocumentClosing(document);
		}
		internal void OnDocumentSaved(Document document) {
			foreach (DocumentEventSource source in _DocumentEvents.ToArray())
				source.OnDocumentSaved(document);
		}
	}

	public sealed partial class SolutionEventSource : SolutionEvents {
		public event _dispSolutionEvents_OpenedEventHandler Opened;
		public event _dispSolutionEvents_BeforeClosingEventHandler BeforeClosing;
		public event _dispSolutionEvents_AfterClosingEventHandler AfterClosing;
		public event _dispSolutionEvents_QueryCloseSolutionEventHandler QueryCloseSolution;
		// The host neither renames the solution nor adds, removes or renames its projects.
		public event _dispSolutionEvents_RenamedEventHandler Renamed { add { } remove { } }
		public event _dispSolutionEvents_ProjectAddedEventHandler ProjectAdded { add { } remove { } }
		public event _dispSolutionEvents_ProjectRemovedEventHandler ProjectRemoved { add { } remove { } }
		public event _dispSolutionEvents_ProjectRenamedEventHandler ProjectRenamed { add { } remove { } }
		/// <summary>False when a handler keeps the solution open.</summary>
		internal bool OnQueryClose() {
			bool cancel = false;
			if (QueryCloseSolution != null)
				QueryCloseSolution(ref cancel);
			return !cancel;
		}
		internal void OnOpened() {
			if (Opened != null)
				Opened();
		}
		internal void OnBeforeClosing() {
			if (BeforeClosing != null)
				BeforeClosing();
		}
		internal void OnAfterClosing() {
			if (AfterClosing != null)
				AfterClosing();
		}
	}

	public sealed partial class DocumentEventSource : DocumentEvents {
		readonly Document _Filter;
		_dispDocumentEvents_DocumentOpeningEventHandler _Opening;
		_dispDocumentEvents_DocumentOpenedEventHandler _Opened;
		_dispDocumentEvents_DocumentClosingEventHandler _Closing;
		_dispDocumentEvents_DocumentSavedEventHandler _Saved;

		public DocumentEventSource(Document filter) {
			_Filter = filter;
		}
		bool Accepts(Document document) {
			return _Filter == null || _Filter == document;
		}
		/// <summary>
		/// A document that is opening has no Document yet, so only the events of all documents hear it.
		/// </summary>
		internal void OnDocumentOpening(string path, bool readOnly) {
			if (_Filter == null && _Opening != null)
				_Opening(path, readOnly);
		}
		internal void OnDocumentOpened(Document document) {
			if (Accepts(document) && _Opened != null)
				_Opened(document);
		}
		internal void OnDocumentClosing(Document document) {
			if (Accepts(document) && _Closing != null)
				_Closing(document);
		}
		internal void OnDocumentSaved(Document document) {
			if (Accepts(document) && _Saved != null)
				_Saved(document);
		}
		event _dispDocumentEvents_DocumentOpeningEventHandler _dispDocumentEvents_Event.DocumentOpening { add { _Opening += value; } remove { _Opening -= value; } }
		event _dispDocumentEvents_DocumentOpenedEventHandler _dispDocumentEvents_Event.DocumentOpened { add { _Opened += value; } remove { _Opened -= value; } }
		event _dispDocumentEvents_DocumentClosingEventHandler _dispDocumentEvents_Event.DocumentClosing { add { _Closing += value; } remove { _Closing -= value; } }
		event _dispDocumentEvents_DocumentSavedEventHandler _dispDocumentEvents_Event.DocumentSaved { add { _Saved += value; } remove { _Saved -= value; } }
	}

	public sealed class CommandEventSource : CommandEvents {
		readonly string _Guid;
		readonly int _ID;
		public event _dispCommandEvents_BeforeExecuteEventHandler BeforeExecute;
		public event _dispCommandEvents_AfterExecuteEventHandler AfterExecute;

		public CommandEventSource(string guid, int id) {
			_Guid = guid;
			_ID = id;
		}
		bool Fits(string guid, int id) {
			// No group (or the empty one) is every command.
			return string.IsNullOrEmpty(_Guid) || new System.Guid(_Guid) == System.Guid.Empty || (string.Equals(_Guid, guid, System.StringComparison.OrdinalIgnoreCase) && _ID == id);
		}
		internal void OnBeforeExecute(string guid, int id, ref bool cancel) {
			if (BeforeExecute != null && Fits(guid, id))
				BeforeExecute(guid, id, null, null, ref cancel);
		}
		internal void OnAfterExecute(string guid, int id) {
			if (AfterExecute != null && Fits(guid, id))
				AfterExecute(guid, id, null, null);
		}
	}
}

namespace VisualStudio.Automation {
	/// <summary>A solution build: its start and end.</summary>
	public sealed class BuildEventSource : BuildEvents {
		public event _dispBuildEvents_OnBuildBeginEventHandler OnBuildBegin;
		public event _dispBuildEvents_OnBuildDoneEventHandler OnBuildDone;
		// The host builds the solution as one (no project configurations of its own).
		public event _dispBuildEvents_OnBuildProjConfigBeginEventHandler OnBuildProjConfigBegin { add { } remove { } }
		public event _dispBuildEvents_OnBuildProjConfigDoneEventHandler OnBuildProjConfigDone { add { } remove { } }
		internal void OnBegin() {
			if (OnBuildBegin != null)
				OnBuildBegin(vsBuildScope.vsBuildScopeSolution, vsBuildAction.vsBuildActionBuild);
		}
		internal void OnDone() {
			if (OnBuildDone != null)
				OnBuildDone(vsBuildScope.vsBuildScopeSolution, vsBuildAction.vsBuildActionBuild);
		}
	}
	/// <summary>The debugger breaking at a statement.</summary>
	public sealed class DebuggerEventSource : DebuggerEvents {
		public event _dispDebuggerEvents_OnEnterBreakModeEventHandler OnEnterBreakMode;
		// The host starts and stops no program, and throws no exceptions in one.
		public event _dispDebuggerEvents_OnEnterRunModeEventHandler OnEnterRunMode { add { } remove { } }
		public event _dispDebuggerEvents_OnEnterDesignModeEventHandler OnEnterDesignMode { add { } remove { } }
		public event _dispDebuggerEvents_OnExceptionThrownEventHandler OnExceptionThrown { add { } remove { } }
		public event _dispDebuggerEvents_OnExceptionNotHandledEventHandler OnExceptionNotHandled { add { } remove { } }
		public event _dispDebuggerEvents_OnContextChangedEventHandler OnContextChanged { add { } remove { } }
		internal void OnBreak() {
			dbgExecutionAction action = dbgExecutionAction.dbgExecutionActionDefault;
			if (OnEnterBreakMode != null)
				OnEnterBreakMode(dbgEventReason.dbgEventReasonBreakpoint, ref action);
		}
	}
	/// <summary>The shell's start and shut-down.</summary>
	public sealed class DTEEventSource : DTEEvents {
		public event _dispDTEEvents_OnStartupCompleteEventHandler OnStartupComplete;
		public event _dispDTEEvents_OnBeginShutdownEventHandler OnBeginShutdown;
		// The host stays in design mode and runs no macros.
		public event _dispDTEEvents_ModeChangedEventHandler ModeChanged { add { } remove { } }
		public event _dispDTEEvents_OnMacrosRuntimeResetEventHandler OnMacrosRuntimeReset { add { } remove { } }
		internal void OnStarted() {
			if (OnStartupComplete != null)
				OnStartupComplete();
		}
		internal void OnShutdown() {
			if (OnBeginShutdown != null)
				OnBeginShutdown();
		}
	}
	/// <summary>The document windows: made, activated, closing.</summary>
	public sealed class WindowEventSource : WindowEvents {
		public event _dispWindowEvents_WindowCreatedEventHandler WindowCreated;
		public event _dispWindowEvents_WindowActivatedEventHandler WindowActivated;
		public event _dispWindowEvents_WindowClosingEventHandler WindowClosing;
		// The host's windows stay where they are.
		public event _dispWindowEvents_WindowMovedEventHandler WindowMoved { add { } remove { } }
		internal void OnCreated(Window window) {
			if (WindowCreated != null)
				WindowCreated(window);
		}
		internal void OnActivated(Window gotFocus, Window lostFocus) {
			if (WindowActivated != null)
				WindowActivated(gotFocus, lostFocus);
		}
		internal void OnClosing(Window window) {
			if (WindowClosing != null)
				WindowClosing(window);
		}
	}
	/// <summary>The lines a change of a document's text went over.</summary>
	public sealed class TextEditorEventSource : TextEditorEvents {
		public event _dispTextEditorEvents_LineChangedEventHandler LineChanged;
		internal void OnLineChanged(TextPoint start, TextPoint end) {
			if (LineChanged != null)
				LineChanged(start, end, start.Line == end.Line ? 0 : (int)vsTextChanged.vsTextChangedMultiLine);
		}
	}
	/// <summary>The items of a project (of one language, or the miscellaneous files or the solution's): added, removed, renamed.</summary>
	public sealed class ProjectItemsEventSource : ProjectItemsEvents {
		public event _dispProjectItemsEvents_ItemAddedEventHandler ItemAdded;
		public event _dispProjectItemsEvents_ItemRemovedEventHandler ItemRemoved;
		public event _dispProjectItemsEvents_ItemRenamedEventHandler ItemRenamed;
		internal void OnAdded(ProjectItem item) {
			if (ItemAdded != null)
				ItemAdded(item);
		}
		internal void OnRemoved(ProjectItem item) {
			if (ItemRemoved != null)
				ItemRemoved(item);
		}
		internal void OnRenamed(ProjectItem item, string oldName) {
			if (ItemRenamed != null)
				ItemRenamed(item, oldName);
		}
	}
	public sealed class FindEventSource : FindEvents {
		public event _dispFindEvents_FindDoneEventHandler FindDone { add { } remove { } }
	}
	public sealed class OutputWindowEventSource : OutputWindowEvents {
		public event _dispOutputWindowEvents_PaneAddedEventHandler PaneAdded { add { } remove { } }
		public event _dispOutputWindowEvents_PaneUpdatedEventHandler PaneUpdated { add { } remove { } }
		public event _dispOutputWindowEvents_PaneClearingEventHandler PaneClearing { add { } remove { } }
	}
	public sealed class SelectionEventSource : SelectionEvents {
		public event _dispSelectionEvents_OnChangeEventHandler OnChange { add { } remove { } }
	}
}
