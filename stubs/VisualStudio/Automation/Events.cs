// Stand-in of the host's automation events (EnvDTE.Events): solution and document events, raised by the
// solution and the documents as they open, close and save.
using System.Collections.Generic;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class HostEvents : Events {
		readonly Dte _DTE;
		readonly SolutionEventSource _Solution = new SolutionEventSource();
		readonly List<DocumentEventSource> _DocumentEvents = new List<DocumentEventSource>();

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
}
