// Stand-in of the host's automation events (EnvDTE.Events): solution and document events, raised by the
// solution and the documents as they open, close and save.
using System.Collections.Generic;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class HostEvents : Events {
		readonly Dte _DTE;
		readonly SolutionEventSource _Solution = new SolutionEventSource();
		readonly List<DocumentEventSource> _DocumentEvents = new List<DocumentEventSource>();
		readonly List<CommandEventSource> _CommandEvents = new List<CommandEventSource>();

		public HostEvents(Dte dte) {
			_DTE = dte;
		}
		internal SolutionEventSource Solution { get { return _Solution; } }
		public SolutionEvents SolutionEvents { get { return _Solution; } }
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
