// Stand-in of the shell's editor services: the running document table over the open documents, the text manager
// with the external marker types that the packages' registrations (*.pkgdef beside the host) list, the documents'
// text buffers (IVsTextLines) with line markers that keep their span as the text changes and their undo stacks, the
// linked undo over them, and the proffer service.
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;
using VisualStudio.Automation;
using IOleServiceProvider = Microsoft.VisualStudio.OLE.Interop.IServiceProvider;

namespace VisualStudio {
	/// <summary>The services a package proffers: the shell hands each on to the package's own service provider.</summary>
	public sealed class ProfferService : HostObject {
		readonly ServiceProvider _Services;
		readonly Dictionary<uint, Guid> _Proffered = new Dictionary<uint, Guid>();
		uint _LastCookie;

		public ProfferService(ServiceProvider services) : base(typeof(IProfferService)) {
			_Services = services;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "ProfferService":
					_Services.Proffer((Guid)args[0], (IOleServiceProvider)args[1]);
					_Proffered[++_LastCookie] = (Guid)args[0];
					args[2] = _LastCookie;
					return true;
				case "RevokeService":
					Guid service;
					if (_Proffered.TryGetValue((uint)args[0], out service))
						_Services.Revoke(service);
					_Proffered.Remove((uint)args[0]);
					return true;
			}
			return false;
		}
	}

	/// <summary>
	/// The text manager: ids of the external marker types, and each type's look from its provider's service; the
	/// active view (the active document's editor window); it provides the defaults of the editor's Fonts and Colors.
	/// </summary>
	public sealed class TextManager : HostObject {
		const int E_FAIL = unchecked((int)0x80004005);
		readonly ServiceProvider _Services;
		readonly FontsAndColors _FontsAndColors;
		readonly List<KeyValuePair<Guid, Guid>> _MarkerTypes = new List<KeyValuePair<Guid, Guid>>();
		/// <summary>The host whose active document's editor window is the active view.</summary>
		internal Dte DTE;

		public TextManager(ServiceProvider services, string registrationFolder, FontsAndColors fontsAndColors) : base(typeof(IVsTextManager), typeof(IVsFontAndColorDefaultsProvider)) {
			_Services = services;
			_FontsAndColors = fontsAndColors;
			foreach (string file in Directory.GetFiles(registrationFolder, "*.pkgdef"))
				ReadMarkerTypes(file);
		}
		/// <summary>The sections "[$RootKey$\Text Editor\External Markers\{type}]" with the value "Service"="{service}".</summary>
		void ReadMarkerTypes(string pkgdef) {
			const string Key = "\\Text Editor\\External Markers\\";
			string markerType = null;
			foreach (string line in File.ReadAllLines(pkgdef)) {
				string text = line.Trim();
				if (text.StartsWith("[")) {
					int key = text.IndexOf(Key, StringComparison.OrdinalIgnoreCase);
					markerType = key < 0 ? null : text.Substring(key + Key.Length).TrimEnd(']');
				}
				else if (markerType != null && text.StartsWith("\"Service\"=", StringComparison.OrdinalIgnoreCase))
					_MarkerTypes.Add(new KeyValuePair<Guid, Guid>(new Guid(markerType), new Guid(text.Substring(10).Trim('"'))));
			}
		}
		/// <summary>The external types come after the editor's own marker types.</summary>
		int IdOf(int index) { return (int)MARKERTYPE.DEF_MARKER_COUNT + index; }
		internal IVsTextMarkerType GetMarkerType(int id) {
			int index = id - (int)MARKERTYPE.DEF_MARKER_COUNT;
			if (index < 0 || index >= _MarkerTypes.Count)
				return null;
			Guid markerType = _MarkerTypes[index].Key, service = _MarkerTypes[index].Value;
			Guid iid = typeof(IVsTextMarkerTypeProvider).GUID;
			IntPtr unknown;
			if (_Services.QueryService(ref service, ref iid, out unknown) != 0 || unknown == IntPtr.Zero)
				return null;
			IVsTextMarkerTypeProvider provider = (IVsTextMarkerTypeProvider)Marshal.GetObjectForIUnknown(unknown);
			IVsPackageDefinedTextMarkerType type;
			if (provider.GetTextMarkerType(ref markerType, out type) != 0 || type == null)
				return null;
			return (IVsTextMarkerType)new MarkerType(type).Proxy;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "GetRegisteredMarkerTypeID":
					int index = _MarkerTypes.FindIndex(delegate(KeyValuePair<Guid, Guid> type) { return type.Key == (Guid)args[0]; });
					args[1] = index < 0 ? 0 : IdOf(index);
					result = index < 0 ? E_FAIL : 0;
					return true;
				case "GetMarkerTypeInterface":
					args[1] = GetMarkerType((int)args[0]);
					result = args[1] == null ? E_FAIL : 0;
					return true;
				case "GetActiveView":
					OpenDocument active = DTE.DocumentList.Active;
					args[2] = active == null ? null : ((DocumentWindow)active.ActiveWindow).TextView;
					result = active == null ? E_FAIL : 0;
					return true;
				case "GetObject":
					args[1] = _FontsAndColors.GetDefaults((Guid)args[0]);
					result = args[1] == null ? E_FAIL : 0;
					return true;
			}
			return false;
		}
	}

	/// <summary>A marker type as the editor sees it: what the package's type and its UI item tell.</summary>
	public sealed class MarkerType : HostObject {
		readonly IVsPackageDefinedTextMarkerType _Type;
		public MarkerType(IVsPackageDefinedTextMarkerType type) : base(typeof(IVsTextMarkerType)) {
			_Type = type;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			foreach (Type type in new[] { typeof(IVsPackageDefinedTextMarkerType), typeof(IVsMergeableUIItem) }) {
				MethodInfo method = type.GetMethod(name);
				if (method != null && type.IsInstanceOfType(_Type)) {
					result = method.Invoke(_Type, args);
					return true;
				}
			}
			return false;
		}
	}

	/// <summary>The running document table: the open documents, each with its text buffer as its data.</summary>
	public sealed class RunningDocumentTable : HostObject {
		const int S_FALSE = 1;
		readonly Dte _DTE;
		public RunningDocumentTable(Dte dte) : base(typeof(IVsRunningDocumentTable)) {
			_DTE = dte;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			if (name != "FindAndLockDocument")
				return false;
			OpenDocument document = _DTE.DocumentList.Find((string)args[1]);
			args[2] = null;
			args[3] = uint.MaxValue;
			args[4] = document == null ? IntPtr.Zero : Marshal.GetIUnknownForObject(document.Buffer.Lines.Proxy);
			args[5] = document == null ? 0u : (uint)document.GetHashCode();
			result = document == null ? S_FALSE : 0;
			return true;
		}
	}

	/// <summary>A document's text buffer as the editor's IVsTextLines: it makes line markers over its text.</summary>
	public sealed class TextLines : HostObject {
		readonly TextBuffer _Buffer;
		readonly TextManager _TextManager;
		public TextLines(TextBuffer buffer, TextManager textManager) : base(typeof(IVsTextLines), typeof(IVsTextBuffer)) {
			_Buffer = buffer;
			_TextManager = textManager;
		}
		internal TextBuffer Buffer { get { return _Buffer; } }
		/// <summary>The buffer's offset of a 0-based line and index.</summary>
		internal BufferPoint PointAt(int line, int index) {
			return new BufferPoint(_Buffer, _Buffer.OffsetOf(line + 1, index + 1));
		}
		UndoManager _UndoManager;
		/// <summary>The buffer's undo stack, which the editor's Undo and Redo commands work.</summary>
		internal UndoManager UndoManager {
			get {
				if (_UndoManager == null)
					_UndoManager = new UndoManager();
				return _UndoManager;
			}
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			if (name == "GetUndoManager") {
				args[0] = UndoManager.Proxy;
				return true;
			}
			if (name != "CreateLineMarker")
				return false;
			int type = (int)args[0];
			IVsTextMarkerType markerType = _TextManager.GetMarkerType(type);
			uint style = 0;
			if (markerType != null)
				markerType.GetVisualStyle(out style);
			LineMarker marker = new LineMarker(this, type, style, PointAt((int)args[1], (int)args[2]), PointAt((int)args[3], (int)args[4]), (IVsTextMarkerClient)args[5]);
			IVsTextLineMarker[] markers = (IVsTextLineMarker[])args[6];
			if (markers != null && markers.Length > 0)
				markers[0] = (IVsTextLineMarker)marker.Proxy;
			return true;
		}
	}

	/// <summary>
	/// The linked undo (IVsLinkedUndoTransactionManager): the units added to the buffers' undo stacks between
	/// OpenLinkedUndo and CloseLinkedUndo are one linked unit.
	/// </summary>
	public sealed class LinkedUndoTransactionManager : HostObject {
		public LinkedUndoTransactionManager() : base(typeof(IVsLinkedUndoTransactionManager)) {
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			if (name != "OpenLinkedUndo" && name != "CloseLinkedUndo")
				return false;
			UndoManager.OpenLink = name == "OpenLinkedUndo" ? new List<KeyValuePair<UndoManager, IOleUndoUnit>>() : null;
			return true;
		}
	}

	/// <summary>
	/// A buffer's undo stack (IOleUndoManager): the units that whoever edits the buffer adds. Undoing a unit does it,
	/// and what it adds meanwhile is its redo; redoing does it again and it goes back on the undo stack. Undoing or
	/// redoing a unit of a linked unit does the others too, in each buffer where nothing later stands above them.
	/// </summary>
	public sealed class UndoManager : HostObject {
		readonly List<IOleUndoUnit> _Undo = new List<IOleUndoUnit>(), _Redo = new List<IOleUndoUnit>();
		readonly Dictionary<IOleUndoUnit, List<KeyValuePair<UndoManager, IOleUndoUnit>>> _Links = new Dictionary<IOleUndoUnit, List<KeyValuePair<UndoManager, IOleUndoUnit>>>();
		internal static List<KeyValuePair<UndoManager, IOleUndoUnit>> OpenLink;
		bool _Undoing, _Redoing;

		public UndoManager() : base(typeof(IOleUndoManager)) {
		}
		public int UndoCount { get { return _Undo.Count; } }
		public int RedoCount { get { return _Redo.Count; } }
		/// <summary>Undoes the units down to the one given (the last one when none is), the last added first.</summary>
		public void UndoTo(IOleUndoUnit unit) {
			DoTo(_Undo, unit, true);
		}
		public void RedoTo(IOleUndoUnit unit) {
			DoTo(_Redo, unit, false);
		}
		void DoTo(List<IOleUndoUnit> stack, IOleUndoUnit last, bool undoing) {
			IOleUndoUnit unit;
			do {
				if (stack.Count == 0)
					return;
				unit = stack[stack.Count - 1];
				stack.RemoveAt(stack.Count - 1);
				_Undoing = undoing;
				_Redoing = !undoing;
				try {
					unit.Do((IOleUndoManager)Proxy);
				}
				finally {
					_Undoing = _Redoing = false;
				}
				List<KeyValuePair<UndoManager, IOleUndoUnit>> link;
				if (_Links.TryGetValue(unit, out link))
					foreach (KeyValuePair<UndoManager, IOleUndoUnit> linked in link) {
						List<IOleUndoUnit> other = undoing ? linked.Key._Undo : linked.Key._Redo;
						if (other.Count > 0 && other[other.Count - 1] == linked.Value)
							linked.Key.DoTo(other, linked.Value, undoing);
					}
			} while (last != null && unit != last);
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "Add":
					if (_Undoing)
						_Redo.Add((IOleUndoUnit)args[0]);
					else {
						IOleUndoUnit unit = (IOleUndoUnit)args[0];
						_Undo.Add(unit);
						if (!_Redoing)
							_Redo.Clear();
						if (OpenLink != null) {
							OpenLink.Add(new KeyValuePair<UndoManager, IOleUndoUnit>(this, unit));
							_Links[unit] = OpenLink;
						}
					}
					return true;
				case "UndoTo": UndoTo((IOleUndoUnit)args[0]); return true;
				case "RedoTo": RedoTo((IOleUndoUnit)args[0]); return true;
			}
			return false;
		}
	}

	/// <summary>A line marker: its span moves with the text around it.</summary>
	public sealed class LineMarker : HostObject {
		readonly TextLines _Lines;
		readonly int _Type;
		readonly BufferPoint _Start, _End;
		uint _VisualStyle;
		IVsTextMarkerClient _Client;

		public LineMarker(TextLines lines, int type, uint visualStyle, BufferPoint start, BufferPoint end, IVsTextMarkerClient client) : base(typeof(IVsTextLineMarker), typeof(IVsTextMarker)) {
			_Lines = lines;
			_Type = type;
			_VisualStyle = visualStyle;
			_Start = start;
			_End = end;
			_Client = client;
		}
		public bool IsValid { get; private set; } = true;
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "GetType": if (args.Length == 0) return false; args[0] = _Type; return true;
				case "GetVisualStyle": args[0] = _VisualStyle; return true;
				case "SetVisualStyle": _VisualStyle = (uint)args[0]; return true;
				case "GetLineBuffer": args[0] = _Lines.Proxy; return true;
				case "UnadviseClient": _Client = null; return true;
				case "GetCurrentSpan":
					((TextSpan[])args[0])[0] = new TextSpan { iStartLine = _Start.Line - 1, iStartIndex = _Start.LineCharOffset - 1, iEndLine = _End.Line - 1, iEndIndex = _End.LineCharOffset - 1 };
					return true;
				case "ResetSpan":
					_Start.MoveToPoint(_Lines.PointAt((int)args[0], (int)args[1]));
					_End.MoveToPoint(_Lines.PointAt((int)args[2], (int)args[3]));
					return true;
				case "Invalidate":
					IsValid = false;
					if (_Client != null)
						_Client.MarkerInvalidated();
					return true;
			}
			return false;
		}
	}
}

namespace VisualStudio {
	// The classic editor's windows, which the add-in knows by their class names (a Windows Forms window's class is
	// its control's class name): a splitter root holding the edit pane, which holds the text pane and the scrollbars.
	public class VsSplitterRoot : System.Windows.Forms.Control { }
	public class VsEditPane : System.Windows.Forms.Control { }
	public class VsTextEditPane : System.Windows.Forms.Control { }

	/// <summary>
	/// The editor window of an open document (IVsTextView) in the main window: its text pane shows the buffer's
	/// lines in cells of the editor font, from its top line and left column.
	/// </summary>
	public sealed class EditorWindow : HostObject {
		const int E_FAIL = unchecked((int)0x80004005);
		const int TabSize = 4;
		readonly TextLines _Lines;
		readonly VsSplitterRoot _Root = new VsSplitterRoot { Dock = System.Windows.Forms.DockStyle.Fill };
		readonly VsTextEditPane _TextPane = new VsTextEditPane { Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 10) };
		readonly int _LineHeight, _ColumnWidth;
		int _TopLine, _LeftColumn;

		public EditorWindow(TextLines lines, System.Windows.Forms.Control mainWindow) : base(typeof(IVsTextView), typeof(IVsTextViewEx)) {
			_Lines = lines;
			VsEditPane editPane = new VsEditPane { Dock = System.Windows.Forms.DockStyle.Fill };
			editPane.Controls.Add(_TextPane);
			editPane.Controls.Add(new System.Windows.Forms.HScrollBar { Dock = System.Windows.Forms.DockStyle.Bottom });
			editPane.Controls.Add(new System.Windows.Forms.VScrollBar { Dock = System.Windows.Forms.DockStyle.Right });
			_TextPane.Dock = System.Windows.Forms.DockStyle.Fill;
			_Root.Controls.Add(editPane);
			mainWindow.Controls.Add(_Root);
			_Root.BringToFront();
			_LineHeight = _TextPane.Font.Height;
			_ColumnWidth = System.Windows.Forms.TextRenderer.MeasureText("MMMMMMMMMM", _TextPane.Font, System.Drawing.Size.Empty, System.Windows.Forms.TextFormatFlags.NoPadding).Width / 10;
		}
		public System.Windows.Forms.Control TextPane { get { return _TextPane; } }
		public System.Windows.Forms.Control Root { get { return _Root; } }
		/// <summary>The display column of a 0-based index of a 0-based line: tabs go to the next multiple of the tab size.</summary>
		int DisplayColumn(int line, int index) {
			int start = _Lines.Buffer.OffsetOf(line + 1, 1);
			string text = _Lines.Buffer.GetText(start, _Lines.Buffer.LineEnd(start));
			int column = 0;
			for (int i = 0; i < index; i++)
				column = i < text.Length && text[i] == '\t' ? (column / TabSize + 1) * TabSize : column + 1;
			return column;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "GetWindowHandle": result = _TextPane.Handle; return true;
				case "GetBuffer": args[0] = _Lines.Proxy; return true;
				case "GetLineHeight": args[0] = _LineHeight; return true;
				case "SendExplicitFocus": _TextPane.Focus(); return true;
				case "GetPointOfLineColumn":
					Microsoft.VisualStudio.OLE.Interop.POINT[] point = (Microsoft.VisualStudio.OLE.Interop.POINT[])args[2];
					point[0].x = (DisplayColumn((int)args[0], (int)args[1]) - _LeftColumn) * _ColumnWidth;
					point[0].y = ((int)args[0] - _TopLine) * _LineHeight;
					return true;
				case "GetScrollInfo":
					bool vertical = (int)args[0] == 1;
					args[1] = 0;
					args[2] = vertical ? _Lines.Buffer.LineCount - 1 : 255;
					args[3] = vertical ? _TextPane.ClientSize.Height / _LineHeight : _TextPane.ClientSize.Width / _ColumnWidth;
					args[4] = vertical ? _TopLine : _LeftColumn;
					return true;
				case "SetScrollPosition":
					if ((int)args[0] == 1)
						_TopLine = (int)args[1];
					else
						_LeftColumn = (int)args[1];
					_TextPane.Invalidate();
					return true;
				case "GetSmartTagRect":
					// The editor shows no smart tag.
					result = E_FAIL;
					return true;
			}
			return false;
		}
	}
}
