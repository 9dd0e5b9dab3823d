// Stand-in of the host's documents (EnvDTE.Documents, Document, TextDocument): open files, each with a text
// buffer that is written back to its file on Save.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class DocumentList : Documents {
		readonly Dte _DTE;
		readonly List<OpenDocument> _Documents = new List<OpenDocument>();
		OpenDocument _Active;

		public DocumentList(Dte dte) {
			_DTE = dte;
		}
		public DTE DTE { get { return _DTE; } }
		public DTE Parent { get { return _DTE; } }
		public int Count { get { return _Documents.Count; } }
		internal OpenDocument Active { get { return _Active; } }
		internal OpenDocument Find(string path) {
			string fullPath = System.IO.Path.GetFullPath(path);
			foreach (OpenDocument document in _Documents)
				if (string.Equals(document.FullName, fullPath, StringComparison.OrdinalIgnoreCase))
					return document;
			return null;
		}
		/// <summary>
		/// Opens the file once, makes it the active document and tells the document events.
		/// </summary>
		public Document Open(string PathName, string Kind, bool ReadOnly) {
			// The Kind argument, which picks the view a document opens in for Visual Studio, is
			// ignored in this stub.
			OpenDocument document = Find(PathName);
			if (document == null) {
				string fullPath = System.IO.Path.GetFullPath(PathName);
				_DTE.HostEvents.OnDocumentOpening(fullPath, ReadOnly);
				document = new OpenDocument(this, fullPath, ReadOnly);
				_Documents.Add(document);
				_DTE.HostEvents.OnDocumentOpened(document);
				_DTE.HostEvents.Windows.OnCreated(document.ActiveWindow);
			}
			OpenDocument previous = _Active;
			_Active = document;
			if (previous != document)
				_DTE.HostEvents.Windows.OnActivated(document.ActiveWindow, previous == null ? null : previous.ActiveWindow);
			return document;
		}
		internal void Remove(OpenDocument document) {
			_DTE.HostEvents.OnDocumentClosing(document);
			_DTE.HostEvents.Windows.OnClosing(document.ActiveWindow);
			_Documents.Remove(document);
			((DocumentWindow)document.ActiveWindow).Close();
			if (_Active == document)
				_Active = _Documents.Count > 0 ? _Documents[_Documents.Count - 1] : null;
		}
		public Document Item(object index) {
			if (index is int)
				return _Documents[(int)index - 1];
			foreach (OpenDocument document in _Documents)
				if (document.Name == (string)index || document.FullName == (string)index)
					return document;
			throw new ArgumentException("No such document", "index");
		}
		public IEnumerator GetEnumerator() {
			return _Documents.GetEnumerator();
		}
		public void CloseAll(vsSaveChanges Save) {
			foreach (OpenDocument document in _Documents.ToArray())
				document.Close(Save);
		}
		public void SaveAll() {
			foreach (OpenDocument document in _Documents)
				document.Save(null);
		}
	}

	public sealed partial class OpenDocument : Document, TextDocument {
		readonly DocumentList _Documents;
		readonly string _FullName;
		readonly TextBuffer _Buffer;
		readonly DocumentWindow _Window;
		bool _ReadOnly;

		public OpenDocument(DocumentList documents, string fullName, bool readOnly) {
			_Documents = documents;
			_FullName = fullName;
			_ReadOnly = readOnly;
			_Buffer = new TextBuffer(this, File.ReadAllText(fullName));
			_Window = new DocumentWindow(this);
		}
		public DTE DTE { get { return _Documents.DTE; } }
		public Documents Collection { get { return _Documents; } }
		public string FullName { get { return _FullName; } }
		public string Name { get { return System.IO.Path.GetFileName(_FullName); } }
		public string Path { get { return System.IO.Path.GetDirectoryName(_FullName) + System.IO.Path.DirectorySeparatorChar; } }
		public bool ReadOnly { get { return _ReadOnly; } set { _ReadOnly = value; } }
		public bool Saved { get { return !_Buffer.Changed; } set { _Buffer.Changed = !value; } }
		public string Kind { get { return "{8E7B96A8-E33D-11D0-A6D5-00C04FB67F6A}"; } }
		public string Type { get { return "Text"; } }
		public string Language {
			get {
				switch (System.IO.Path.GetExtension(_FullName).ToLowerInvariant()) {
					case ".cs": return "CSharp";
					case ".vb": return "Basic";
					case ".xml": case ".csproj": case ".vbproj": return "XML";
					case ".css": return "CSS";
					case ".xaml": return "XAML";
					case ".js": return "JScript";
					case ".htm": case ".html": case ".aspx": case ".ascx": return "HTML";
					default: return "Plain Text";
				}
			}
			// Setting Language throws in this stub, unlike Visual Studio, where the property can
			// be set to change the document's language.
			set { throw new NotSupportedException(); }
		}
		public ProjectItem ProjectItem { get { return DTE.Solution.FindProjectItem(_FullName); } }
		public Window ActiveWindow { get { return _Window; } }
		public TextBuffer Buffer { get { return _Buffer; } }
		/// <summary>
		/// "TextDocument" gives the document's text model; the document is its own.
		/// </summary>
		public object Object(string ModelKind) {
			return ModelKind == null || ModelKind == "TextDocument" ? this : null;
		}
		public void Activate() {
			_Documents.Open(_FullName, "Auto", _ReadOnly);
		}
		public vsSaveStatus Save(string FileName) {
			string path = string.IsNullOrEmpty(FileName) ? _FullName : FileName;
			File.WriteAllText(path, _Buffer.FileText);
			if (path == _FullName)
				_Buffer.Changed = false;
			((Dte)DTE).HostEvents.OnDocumentSaved(this);
			return vsSaveStatus.vsSaveSucceeded;
		}
		public void Close(vsSaveChanges Save) {
			// vsSaveChangesPrompt is treated as vsSaveChangesNo in this stub: no prompt is shown
			// and nothing is saved, unlike Visual Studio, which asks the user.
			if (Save == vsSaveChanges.vsSaveChangesYes)
				this.Save(null);
			_Documents.Remove(this);
		}

		// TextDocument
		public Document Parent { get { return this; } }
		public TextPoint StartPoint { get { return new BufferPoint(_Buffer, 0); } }
		public TextPoint EndPoint { get { return new BufferPoint(_Buffer, _Buffer.Length); } }
		public EditPoint CreateEditPoint(TextPoint TextPoint) {
			return new BufferPoint(_Buffer, TextPoint == null ? 0 : TextPoint.AbsoluteCharOffset - 1);
		}
	}

	/// <summary>
	/// The window of an open document: its editor window in the main window, made when it is first asked for.
	/// </summary>
	public sealed partial class DocumentWindow : Window {
		readonly OpenDocument _Document;
		EditorWindow _Editor;
		public DocumentWindow(OpenDocument document) {
			_Document = document;
		}
		public Document Document { get { return _Document; } }
		public DTE DTE { get { return _Document.DTE; } }
		public EditorWindow Editor {
			get {
				if (_Editor == null)
					_Editor = new EditorWindow(_Document.Buffer.Lines, ((Dte)DTE).HostMainWindow.Form);
				return _Editor;
			}
		}
		/// <summary>The editor's view (IVsTextView) of the document.</summary>
		public Microsoft.VisualStudio.TextManager.Interop.IVsTextView TextView { get { return (Microsoft.VisualStudio.TextManager.Interop.IVsTextView)Editor.Proxy; } }
		public IntPtr HWnd { get { return Editor.Root.Handle; } }
		/// <summary>The window goes as its document closes.</summary>
		internal void Close() {
			if (_Editor != null)
				_Editor.Root.Dispose();
			_Editor = null;
		}
		public vsWindowType Type { get { return vsWindowType.vsWindowTypeDocument; } }
	}
}
