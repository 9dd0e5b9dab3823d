// The editor model the core works on: text buffers over the host's open documents (EnvDTE edit points), their
// undo managers, edit points and locks; the text documents and views of the active editor; range collections.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.TextBuffers;

namespace DevExpress.ZenmeRix.TextBuffers {
	public interface ITextBuffer {
		string FullName { get; }
		int LineCount { get; }
		int GetLineLength(int line);
		string GetLine(int line);
		string GetText(int startLine, int startOffset, int endLine, int endOffset);
		string GetText(SourceRange range);
		/// <summary>Replaces the range with the text; gives the range the text now takes.</summary>
		SourceRange SetText(SourceRange range, string text);
		ITextEditPoint NewEditPoint(int line, int offset);
		object UndoManager { get; }
		event TextBufferDisposingEventHandler Disposing;
	}
	public interface ITextBufferService {
		ITextBuffer this[string fullName] { get; }
		ITextBuffer Open(string fullName);
		ITextBuffer Active { get; }
		ICompoundAction NewMultiFileCompoundAction(string description);
	}
	/// <summary>A place in a buffer that keeps its place as the text around it changes.</summary>
	public interface ITextEditPoint {
		int Line { get; }
		int Offset { get; }
		SourcePoint SourcePoint { get; }
	}
	public interface ITextBufferLock {
		void Release();
	}
	/// <summary>Edits made until Close are undone as one step in each buffer.</summary>
	public interface ICompoundAction {
		void Close();
	}
	/// <summary>Reads the lines of a text, one by one or as a range.</summary>
	public abstract class LineReaderBase {
		public abstract string GetLineText(int line);
		public abstract string GetLines(int start, int end);
	}
	/// <summary>The lines of a file as they stand on disk (1-based lines; a range joined with line breaks).</summary>
	public class FileLineReader : LineReaderBase {
		readonly string[] _Lines;
		public FileLineReader(string fileName) {
			_Lines = File.Exists(fileName) ? File.ReadAllText(fileName).Replace("\r\n", "\n").Split('\n') : new string[0];
		}
		public override string GetLineText(int line) {
			return line >= 1 && line <= _Lines.Length ? _Lines[line - 1] : string.Empty;
		}
		public override string GetLines(int start, int end) {
			List<string> lines = new List<string>();
			for (int line = Math.Max(start, 1); line <= end && line <= _Lines.Length; line++)
				lines.Add(_Lines[line - 1]);
			return string.Join("\r\n", lines.ToArray());
		}
	}
	public static class LineReaderFactory {
		/// <summary>A reader of the file's open buffer in the host, else of the file on disk.</summary>
		public static LineReaderBase CreateLineTextHelper(SourceFile file) {
			if (file == null)
				return null;
			ITextBufferService buffers = DevExpress.SolriNex.Core.SolriNex.TextBuffers;
			ITextBuffer buffer = DevExpress.SolriNex.Core.SolriNex.Initialized ? buffers[file.FilePath] : null;
			if (buffer != null)
				return new TextBufferLineReader(buffers, buffer);
			return new FileLineReader(file.FilePath);
		}
	}
	public interface IUndoRedoAction {
		string Description { get; }
		/// <summary>The action's place in its undo manager's history.</summary>
		int Index { get; }
	}
	public delegate void TextBufferDisposingEventHandler(TextBufferDisposingEventArgs ea);
}

namespace DevExpress.SolriNex.Core {
	/// <summary>The text of one open document of the host, edited through the host's edit points.</summary>
	public class TextBuffer : ITextBuffer {
		readonly EnvDTE.Document _Document;
		readonly EnvDTE.TextDocument _Text;
		readonly TextBufferUndoManager _UndoManager;
		int _LockCount;

		internal TextBuffer(EnvDTE.Document document) {
			_Document = document;
			_Text = (EnvDTE.TextDocument)document.Object("TextDocument");
			_UndoManager = new TextBufferUndoManager(this);
		}
		public string FullName { get { return _Document.FullName; } }
		public EnvDTE.Document Document { get { return _Document; } }
		public int LineCount { get { return _Text.EndPoint.Line; } }
		/// <summary>The editor windows that show the buffer: one while its document is open.</summary>
		public int WindowCount {
			get {
				foreach (EnvDTE.Document document in SolriNex.ApplicationObject.Documents)
					if (document == _Document)
						return 1;
				return 0;
			}
		}
		public bool IsLocked { get { return _LockCount > 0; } }
		public TextBufferUndoManager UndoManager { get { return _UndoManager; } }
		object ITextBuffer.UndoManager { get { return _UndoManager; } }
		public event TextBufferDisposingEventHandler Disposing;

		internal EnvDTE.EditPoint CreatePoint(int line, int offset) {
			EnvDTE.EditPoint point = _Text.CreateEditPoint(null);
			point.MoveToLineAndOffset(Math.Max(1, line), Math.Max(1, offset));
			return point;
		}
		public int GetLineLength(int line) {
			return CreatePoint(line, 1).LineLength;
		}
		public string GetLine(int line) {
			EnvDTE.EditPoint start = CreatePoint(line, 1);
			EnvDTE.EditPoint end = CreatePoint(line, 1);
			end.EndOfLine();
			return start.GetText(end);
		}
		public string GetText(int startLine, int startOffset, int endLine, int endOffset) {
			return CreatePoint(startLine, startOffset).GetText(CreatePoint(endLine, endOffset));
		}
		public string GetText(SourceRange range) {
			return GetText(range.Top.Line, range.Top.Offset, range.Bottom.Line, range.Bottom.Offset);
		}
		public string Text {
			get { return _Text.StartPoint.CreateEditPoint().GetText(_Text.EndPoint); }
		}
		public SourceRange SetText(SourceRange range, string text) {
			return SetText(range, text, true);
		}
		internal SourceRange SetText(SourceRange range, string text, bool withUndo) {
			string oldText = GetText(range);
			EnvDTE.EditPoint start = CreatePoint(range.Top.Line, range.Top.Offset);
			start.ReplaceText(CreatePoint(range.Bottom.Line, range.Bottom.Offset), text ?? string.Empty, 0);
			SourceRange result = new SourceRange(range.Top, EndOf(range.Top, text ?? string.Empty));
			if (withUndo)
				_UndoManager.Add(new TextBufferUndoManager.Edit(result, oldText, text ?? string.Empty));
			TextDocument.OnBufferEdited(_Document, range, result);
			SolriNex.UndoMonitor.TextBufferChanged(this);
			return result;
		}
		/// <summary>The point after the text when it is inserted at start.</summary>
		internal static SourcePoint EndOf(SourcePoint start, string text) {
			string[] lines = text.Replace("\r\n", "\n").Split('\n');
			if (lines.Length == 1)
				return new SourcePoint(start.Line, start.Offset + text.Length);
			return new SourcePoint(start.Line + lines.Length - 1, lines[lines.Length - 1].Length + 1);
		}
		public ITextEditPoint NewEditPoint(int line, int offset) {
			return new TextEditPoint(CreatePoint(line, offset));
		}
		public ITextBufferLock AddLock() {
			_LockCount++;
			return new BufferLock(this);
		}
		internal void OnDisposing() {
			if (Disposing != null)
				Disposing(new TextBufferDisposingEventArgs(this));
		}
		public override string ToString() {
			return FullName;
		}

		class BufferLock : ITextBufferLock {
			TextBuffer _Buffer;
			public BufferLock(TextBuffer buffer) {
				_Buffer = buffer;
			}
			public void Release() {
				if (_Buffer == null)
					return;
				_Buffer._LockCount--;
				_Buffer = null;
			}
		}
		class TextEditPoint : ITextEditPoint {
			readonly EnvDTE.EditPoint _Point;
			public TextEditPoint(EnvDTE.EditPoint point) {
				_Point = point;
			}
			public int Line { get { return _Point.Line; } }
			public int Offset { get { return _Point.LineCharOffset; } }
			public SourcePoint SourcePoint { get { return new SourcePoint(Line, Offset); } }
		}
	}

	/// <summary>
	/// The undo history of a buffer: each edit (or each compound action) is one action; actions of a linked
	/// transaction carry its id, so an undo in one buffer can be matched with the others.
	/// </summary>
	public class TextBufferUndoManager {
		internal class Edit {
			public Edit(SourceRange newRange, string oldText, string newText) {
				NewRange = newRange;
				OldText = oldText;
				NewText = newText;
			}
			public SourceRange NewRange;
			public readonly string OldText;
			public readonly string NewText;
		}
		internal class Action : IUndoRedoAction {
			public readonly List<Edit> Edits = new List<Edit>();
			public Guid LinkedUndoId;
			public Action(string description) {
				Description = description;
			}
			public string Description { get; private set; }
			public int Index { get; set; }
		}

		readonly TextBuffer _TextBuffer;
		readonly List<Action> _Undo = new List<Action>();
		readonly List<Action> _Redo = new List<Action>();
		Action _Compound;
		int _NextIndex;

		internal TextBufferUndoManager(TextBuffer textBuffer) {
			_TextBuffer = textBuffer;
		}
		public TextBuffer TextBuffer { get { return _TextBuffer; } }
		public int UndoCount { get { return _Undo.Count; } }
		public int RedoCount { get { return _Redo.Count; } }

		internal void Add(Edit edit) {
			if (_Compound != null) {
				_Compound.Edits.Add(edit);
				return;
			}
			Action action = new Action("Edit");
			action.Edits.Add(edit);
			Push(action);
		}
		void Push(Action action) {
			action.Index = _NextIndex++;
			_Undo.Add(action);
			_Redo.Clear();
			if (HostUndoManager != null)
				HostUndoManager.Add(new HostUndoUnit(this, action));
		}
		Microsoft.VisualStudio.OLE.Interop.IOleUndoManager _HostUndoManager;
		bool _HostUndoManagerFound;
		/// <summary>The undo stack of the host's buffer of the document, which the host's Undo and Redo commands work.</summary>
		Microsoft.VisualStudio.OLE.Interop.IOleUndoManager HostUndoManager {
			get {
				if (!_HostUndoManagerFound) {
					_HostUndoManagerFound = true;
					_HostUndoManager = FindHostUndoManager(_TextBuffer.FullName);
				}
				return _HostUndoManager;
			}
		}
		static Microsoft.VisualStudio.OLE.Interop.IOleUndoManager FindHostUndoManager(string fullName) {
			Microsoft.VisualStudio.Shell.Interop.IVsRunningDocumentTable table = DevExpress.ZenmeRix.Interop.VisualStudioServices.Query<Microsoft.VisualStudio.Shell.Interop.SVsRunningDocumentTable, Microsoft.VisualStudio.Shell.Interop.IVsRunningDocumentTable>();
			if (table == null)
				return null;
			Microsoft.VisualStudio.Shell.Interop.IVsHierarchy hierarchy;
			uint item, cookie;
			IntPtr data;
			if (table.FindAndLockDocument((uint)Microsoft.VisualStudio.Shell.Interop._VSRDTFLAGS.RDT_NoLock, fullName, out hierarchy, out item, out data, out cookie) != 0 || data == IntPtr.Zero)
				return null;
			Microsoft.VisualStudio.TextManager.Interop.IVsTextBuffer buffer = System.Runtime.InteropServices.Marshal.GetObjectForIUnknown(data) as Microsoft.VisualStudio.TextManager.Interop.IVsTextBuffer;
			System.Runtime.InteropServices.Marshal.Release(data);
			Microsoft.VisualStudio.OLE.Interop.IOleUndoManager result;
			if (buffer == null || buffer.GetUndoManager(out result) != 0)
				return null;
			return result;
		}
		/// <summary>An action of the buffer on the host's undo stack: the host undoes and redoes it through this history.</summary>
		class HostUndoUnit : Microsoft.VisualStudio.OLE.Interop.IOleUndoUnit {
			readonly TextBufferUndoManager _Owner;
			readonly Action _Action;
			public HostUndoUnit(TextBufferUndoManager owner, Action action) {
				_Owner = owner;
				_Action = action;
			}
			/// <summary>Undoes the action when it is the last done, else redoes it; the host keeps the unit for the way back.</summary>
			public void Do(Microsoft.VisualStudio.OLE.Interop.IOleUndoManager manager) {
				if (_Owner._Undo.Count > 0 && _Owner._Undo[_Owner._Undo.Count - 1] == _Action)
					_Owner.UndoLast();
				else if (_Owner._Redo.Count > 0 && _Owner._Redo[_Owner._Redo.Count - 1] == _Action)
					_Owner.RedoLast();
				manager.Add(this);
			}
			public void GetDescription(out string text) {
				text = _Action.Description;
			}
			public void GetUnitType(out Guid clsid, out int id) {
				clsid = Guid.Empty;
				id = 0;
			}
			public void OnNextAdd() {
			}
		}
		internal void OpenCompound(string description) {
			if (_Compound == null)
				_Compound = new Action(description);
		}
		internal void CloseCompound() {
			Action action = _Compound;
			_Compound = null;
			if (action != null && action.Edits.Count > 0)
				Push(action);
		}
		/// <summary>The last count undo actions, the latest first.</summary>
		public IUndoRedoAction[] GetUndoActions(int count) {
			return Last(_Undo, count);
		}
		public IUndoRedoAction[] GetRedoActions(int count) {
			return Last(_Redo, count);
		}
		static IUndoRedoAction[] Last(List<Action> actions, int count) {
			count = Math.Min(count, actions.Count);
			IUndoRedoAction[] result = new IUndoRedoAction[count];
			for (int i = 0; i < count; i++)
				result[i] = actions[actions.Count - 1 - i];
			return result;
		}
		/// <summary>Reverses the latest action's edits, last edit first (through the host's undo stack when the buffer is the host's).</summary>
		public void Undo() {
			if (_Undo.Count == 0)
				return;
			if (HostUndoManager != null)
				HostUndoManager.UndoTo(null);
			else
				UndoLast();
		}
		void UndoLast() {
			Action action = _Undo[_Undo.Count - 1];
			_Undo.RemoveAt(_Undo.Count - 1);
			for (int i = action.Edits.Count - 1; i >= 0; i--) {
				Edit edit = action.Edits[i];
				edit.NewRange = new SourceRange(edit.NewRange.Start, _TextBuffer.SetText(edit.NewRange, edit.OldText, false).End);
			}
			_Redo.Add(action);
		}
		public void Redo() {
			if (_Redo.Count == 0)
				return;
			if (HostUndoManager != null)
				HostUndoManager.RedoTo(null);
			else
				RedoLast();
		}
		void RedoLast() {
			Action action = _Redo[_Redo.Count - 1];
			_Redo.RemoveAt(_Redo.Count - 1);
			foreach (Edit edit in action.Edits)
				edit.NewRange = _TextBuffer.SetText(edit.NewRange, edit.NewText, false);
			_Undo.Add(action);
		}
		Action FindUndo(int index) {
			foreach (Action action in _Undo)
				if (action.Index == index)
					return action;
			return null;
		}
		/// <summary>Marks the actions added since the last linked transaction as part of this one.</summary>
		public void LinkedUndoClosed(Guid id) {
			for (int i = _Undo.Count - 1; i >= 0 && _Undo[i].LinkedUndoId == Guid.Empty; i--)
				_Undo[i].LinkedUndoId = id;
		}
		public Guid GetLinkedUndoId(int index) {
			Action action = FindUndo(index);
			return action == null ? Guid.Empty : action.LinkedUndoId;
		}
		public bool ParticipatesInLinkedUndo(Guid id) {
			foreach (Action action in _Undo)
				if (action.LinkedUndoId == id)
					return true;
			return false;
		}
		/// <summary>True when later actions stand above the transaction's, so it cannot be undone here yet.</summary>
		public bool BlocksLinkedUndo(Guid id) {
			return ParticipatesInLinkedUndo(id) && _Undo[_Undo.Count - 1].LinkedUndoId != id;
		}
		/// <summary>Undoes the actions above the transaction's, so that the host's linked undo undoes the transaction here too.</summary>
		public void UnblockLinkedUndo(Guid id) {
			while (BlocksLinkedUndo(id))
				Undo();
		}
	}

	/// <summary>The buffers of the host's open documents, one a document.</summary>
	public class TextBufferServices : ITextBufferService {
		readonly Dictionary<EnvDTE.Document, TextBuffer> _Buffers = new Dictionary<EnvDTE.Document, TextBuffer>();
		readonly List<TextBuffer> _Compound = new List<TextBuffer>();
		string _CompoundDescription;

		static EnvDTE.DTE DTE { get { return SolriNex.ApplicationObject; } }
		internal TextBuffer Get(EnvDTE.Document document) {
			if (document == null || document.Object("TextDocument") == null)
				return null;
			TextBuffer result;
			if (!_Buffers.TryGetValue(document, out result)) {
				result = new TextBuffer(document);
				_Buffers[document] = result;
			}
			if (_CompoundDescription != null && !_Compound.Contains(result)) {
				_Compound.Add(result);
				result.UndoManager.OpenCompound(_CompoundDescription);
			}
			return result;
		}
		static EnvDTE.Document FindDocument(string fullName) {
			if (DTE == null || string.IsNullOrEmpty(fullName))
				return null;
			foreach (EnvDTE.Document document in DTE.Documents)
				if (string.Equals(document.FullName, Path.GetFullPath(fullName), StringComparison.OrdinalIgnoreCase))
					return document;
			return null;
		}
		/// <summary>The buffer of an open document; null when the file is not open.</summary>
		public ITextBuffer this[string fullName] { get { return Get(FindDocument(fullName)); } }
		/// <summary>Opens the file in the host when it is not open yet.</summary>
		public ITextBuffer Open(string fullName) {
			EnvDTE.Document document = FindDocument(fullName);
			if (document == null && File.Exists(fullName))
				document = DTE.Documents.Open(Path.GetFullPath(fullName), "Auto", false);
			return Get(document);
		}
		public ITextBuffer Active { get { return DTE == null ? null : Get(DTE.ActiveDocument); } }
		public int Count { get { return _Buffers.Count; } }
		internal void Closed(EnvDTE.Document document) {
			TextBuffer buffer;
			if (_Buffers.TryGetValue(document, out buffer)) {
				_Buffers.Remove(document);
				buffer.OnDisposing();
			}
		}
		/// <summary>The buffers' actions until Close are one linked unit of the host's linked undo, undone and redone in every buffer at once.</summary>
		public ICompoundAction NewMultiFileCompoundAction(string description) {
			_CompoundDescription = description ?? string.Empty;
			SolriNex.UndoMonitor.LinkedUndoOpened();
			Microsoft.VisualStudio.TextManager.Interop.IVsLinkedUndoTransactionManager linkedUndo = DevExpress.ZenmeRix.Interop.VisualStudioServices.Query<Microsoft.VisualStudio.TextManager.Interop.SVsLinkedUndoTransactionManager, Microsoft.VisualStudio.TextManager.Interop.IVsLinkedUndoTransactionManager>();
			if (linkedUndo != null)
				linkedUndo.OpenLinkedUndo((uint)Microsoft.VisualStudio.TextManager.Interop.LinkedTransactionFlags.mdtDefault, _CompoundDescription);
			return new CompoundAction(this, linkedUndo);
		}
		class CompoundAction : ICompoundAction {
			TextBufferServices _Owner;
			readonly Microsoft.VisualStudio.TextManager.Interop.IVsLinkedUndoTransactionManager _LinkedUndo;
			public CompoundAction(TextBufferServices owner, Microsoft.VisualStudio.TextManager.Interop.IVsLinkedUndoTransactionManager linkedUndo) {
				_Owner = owner;
				_LinkedUndo = linkedUndo;
			}
			public void Close() {
				if (_Owner == null)
					return;
				foreach (TextBuffer buffer in _Owner._Compound)
					buffer.UndoManager.CloseCompound();
				if (_LinkedUndo != null)
					_LinkedUndo.CloseLinkedUndo();
				_Owner._Compound.Clear();
				_Owner._CompoundDescription = null;
				_Owner = null;
				SolriNex.UndoMonitor.LinkedUndoClosed();
			}
		}
	}

	/// <summary>A document of the host as the core sees it: its text, language and parsed file.</summary>
	public class Document {
		readonly EnvDTE.Document _Document;
		internal Document(EnvDTE.Document document) {
			_Document = document;
		}
		public EnvDTE.Document EnvDTEDocument { get { return _Document; } }
		public string FullName { get { return _Document.FullName; } }
		public string Language { get { return _Document.Language; } }
		public void Activate() {
			_Document.Activate();
		}
		public void Close() {
			_Document.Close(EnvDTE.vsSaveChanges.vsSaveChangesPrompt);
		}
		public void Save() {
			_Document.Save(null);
		}
		public override bool Equals(object obj) {
			Document other = obj as Document;
			return other != null && other._Document == _Document;
		}
		public override int GetHashCode() {
			return _Document.GetHashCode();
		}
	}

	/// <summary>The language support a document's text is parsed with, known by its language ID.</summary>
	public class LanguageExtensionBase {
		public LanguageExtensionBase(string languageID) {
			LanguageID = languageID;
		}
		public string LanguageID { get; private set; }
	}
	public partial class TextDocument : Document {
		int _Analyses;
		/// <summary>Whether code issues of the document are being worked out (BeginAnalysis .. EndAnalysis).</summary>
		public bool IsAnalyzing { get { return _Analyses > 0; } }
		public void BeginAnalysis() {
			System.Threading.Interlocked.Increment(ref _Analyses);
		}
		public void EndAnalysis() {
			System.Threading.Interlocked.Decrement(ref _Analyses);
		}
		internal TextDocument(EnvDTE.Document document) : base(document) { }
		/// <summary>The language support of the document's file kind; null for a kind the parser has none for.</summary>
		public LanguageExtensionBase LanguageExtension {
			get {
				string languageID = ParserServices.LanguageService.GetLanguageID(Path.GetExtension(FullName));
				return string.IsNullOrEmpty(languageID) ? null : new LanguageExtensionBase(languageID);
			}
		}
		public TextBuffer TextBuffer { get { return SolriNex.TextBuffers.Get(EnvDTEDocument); } }
		public int LineCount { get { return TextBuffer.LineCount; } }
		public string GetLine(int line) {
			return TextBuffer.GetLine(line);
		}
		public string GetText(int line) {
			return GetLine(line);
		}
		public string GetText(SourceRange range) {
			return TextBuffer.GetText(range);
		}
		public string Text { get { return TextBuffer.Text; } }
		/// <summary>The parsed file of the document, parsed from the current text.</summary>
		public IElement FileNode {
			get {
				SourceFile file = FileNodeWithoutParse as SourceFile;
				if (file != null)
					file.Parse(Text);
				return file;
			}
		}
		/// <summary>The document's file in the solution's tree (a file of its own when no project holds it), as it was last parsed.</summary>
		public LanguageElement FileNodeWithoutParse {
			get {
				SolutionElement solution = SolriNex.Source.ActiveSolution;
				SourceFile result = solution == null ? null : solution.FindSourceFile(FullName);
				if (result != null)
					return result;
				if (_LooseFile == null)
					_LooseFile = new SourceFile(FullName);
				return _LooseFile;
			}
		}
		SourceFile _LooseFile;
		/// <summary>Formats the range by the document's language rules: each line keeps its indent, trailing blanks go.</summary>
		public void Format(SourceRange range) {
			TextBuffer buffer = TextBuffer;
			for (int line = range.Top.Line; line <= range.Bottom.Line && line <= buffer.LineCount; line++) {
				string text = buffer.GetLine(line);
				string trimmed = text.TrimEnd();
				if (trimmed.Length != text.Length)
					buffer.SetText(new SourceRange(line, trimmed.Length + 1, line, text.Length + 1), string.Empty);
			}
		}
	}

	public class Caret {
		readonly TextView _View;
		SourcePoint _Position = new SourcePoint(1, 1);
		internal Caret(TextView view) {
			_View = view;
		}
		public SourcePoint SourcePoint { get { return _Position; } }
		public int Line { get { return _Position.Line; } }
		public int Offset { get { return _Position.Offset; } }
		public void MoveTo(SourcePoint point) {
			_Position = point;
			_View.Selection.Clear();
		}
		internal void Set(SourcePoint point) {
			_Position = point;
		}
	}
	/// <summary>The selection of a view: from its anchor to the caret.</summary>
	public class TextViewSelection {
		readonly TextView _View;
		SourcePoint _Anchor;
		internal TextViewSelection(TextView view) {
			_View = view;
		}
		public TextDocument TextDocument { get { return _View.TextDocument; } }
		/// <summary>Selects from anchor to active point; the caret goes to the active point.</summary>
		public void Set(SourcePoint anchor, SourcePoint active) {
			_Anchor = anchor;
			_View.Caret.Set(active);
		}
		public void Clear() {
			_Anchor = _View.Caret.SourcePoint;
		}
		public SourceRange Range { get { return new SourceRange(_Anchor, _View.Caret.SourcePoint); } }
		public SourceRange LogicalRange { get { return Range.LogicalRange; } }
		public bool Exists { get { return !Range.IsEmpty; } }
		public string Text { get { return Exists ? TextDocument.GetText(LogicalRange) : string.Empty; } }
	}
	/// <summary>The host's selection in a text document (EnvDTE.TextSelection).</summary>
	public class TextSelection {
		readonly EnvDTE.TextSelection _Selection;
		public TextSelection(EnvDTE.TextSelection selection) {
			_Selection = selection;
		}
		public EnvDTE.VirtualPoint TopPoint { get { return _Selection.TopPoint; } }
		public EnvDTE.VirtualPoint BottomPoint { get { return _Selection.BottomPoint; } }
	}

	/// <summary>The language IDs by their names ("CSharp", "Basic", "HTML", ...) and back.</summary>
	public class Language {
		static readonly string[] _Names = { string.Empty, "CSharp", "Basic", "HTML", "F#", "Xaml", "Cpp", "CppMe", "JavaScript", "XML" };
		public static string ToString(LanguageID id) {
			int index = (int)id;
			return index >= 0 && index < _Names.Length ? _Names[index] : string.Empty;
		}
		/// <summary>The ID of a language name (any case); None for a name of no language here.</summary>
		public static LanguageID FromString(string language) {
			if (string.Equals(language, "InternalHTML", StringComparison.OrdinalIgnoreCase))
				return LanguageID.Html;
			for (int i = 1; i < _Names.Length; i++)
				if (string.Equals(_Names[i], language, StringComparison.OrdinalIgnoreCase))
					return (LanguageID)i;
			return LanguageID.None;
		}
		/// <summary>The language of a parser language.</summary>
		public static LanguageID FromParser(ParserLanguageID id) {
			return FromString(id.ToString());
		}
	}
	/// <summary>Where the editor puts braces, for the host's version (read from its settings when it is given).</summary>
	public class BraceSettings {
		public BraceSettings(VisualStudioVersion version, EnvDTE._DTE dte) {
			Version = version;
			DTE = dte;
		}
		public VisualStudioVersion Version { get; private set; }
		public EnvDTE._DTE DTE { get; private set; }
	}
	public class Tile {
		public Tile(object owner, System.Drawing.Rectangle bounds, object obj) {
			Owner = owner;
			Bounds = bounds;
			Object = obj;
		}
		public object Owner { get; private set; }
		public System.Drawing.Rectangle Bounds { get; set; }
		public object Object { get; private set; }
	}
	public class TileVisual {
		public TileVisual(object master) {
			Master = master;
		}
		public object Master { get; private set; }
	}
	public class FileFormattingCollection : List<FileSourceRange> {
		public void Add(FileFormattingCollection ranges) {
			if (ranges != null)
				AddRange(ranges);
		}
	}
	public enum LinkSelection { None, Smart, First }
	/// <summary>A text change as its listeners see it: the document, the range and the new text.</summary>
	public class TextChangeArgs {
		public TextChangeArgs(TextDocument document, SourceRange range, string text) {
			Document = document;
			Range = range;
			Text = text;
		}
		public TextDocument Document { get; private set; }
		public SourceRange Range { get; private set; }
		public string Text { get; private set; }
		public bool TextWasChanged { get; set; }
	}
}
