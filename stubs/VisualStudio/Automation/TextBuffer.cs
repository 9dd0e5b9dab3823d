// Stand-in of the editor's text buffer and its points (EnvDTE.TextPoint, EditPoint): the text of an open
// document, edited through points that keep their place as the text around them changes. Offsets count a line
// break as one character, as the host's do.
using System;
using System.Collections.Generic;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed class TextBuffer {
		readonly OpenDocument _Document;
		readonly string _NewLine;
		readonly List<WeakReference> _Points = new List<WeakReference>();
		string _Text;

		public TextBuffer(OpenDocument document, string fileText) {
			_Document = document;
			_NewLine = fileText.Contains("\r\n") ? "\r\n" : "\n";
			_Text = fileText.Replace("\r\n", "\n");
		}
		public OpenDocument Document { get { return _Document; } }
		TextLines _Lines;
		/// <summary>The buffer as the editor's text lines.</summary>
		public TextLines Lines {
			get {
				if (_Lines == null)
					_Lines = new TextLines(this, ((Dte)_Document.DTE).TextManager);
				return _Lines;
			}
		}
		public bool Changed { get; set; }
		public int Length { get { return _Text.Length; } }
		/// <summary>
		/// The text with the file's own line breaks.
		/// </summary>
		public string FileText { get { return ToFileText(_Text); } }
		internal string ToFileText(string text) {
			return _NewLine == "\n" ? text : text.Replace("\n", _NewLine);
		}
		internal string GetText(int start, int end) {
			return _Text.Substring(start, end - start);
		}
		internal void Register(BufferPoint point) {
			_Points.Add(new WeakReference(point));
		}
		internal void Insert(int offset, string text) {
			text = text.Replace("\r\n", "\n");
			_Text = _Text.Insert(offset, text);
			Changed = true;
			foreach (BufferPoint point in LivePoints())
				if (point.Offset > offset)
					point.Offset += text.Length;
			OnLineChanged(offset, offset + text.Length);
		}
		/// <summary>The text editor's events hear the lines a change went over.</summary>
		void OnLineChanged(int start, int end) {
			((Dte)_Document.DTE).HostEvents.TextEditor.OnLineChanged(new BufferPoint(this, start), new BufferPoint(this, end));
		}
		internal void Delete(int start, int end) {
			_Text = _Text.Remove(start, end - start);
			Changed = true;
			foreach (BufferPoint point in LivePoints())
				if (point.Offset >= end)
					point.Offset -= end - start;
				else if (point.Offset > start)
					point.Offset = start;
			if (end > start)
				OnLineChanged(start, start);
		}
		List<BufferPoint> LivePoints() {
			List<BufferPoint> result = new List<BufferPoint>();
			_Points.RemoveAll(delegate(WeakReference reference) { return !reference.IsAlive; });
			foreach (WeakReference reference in _Points) {
				BufferPoint point = reference.Target as BufferPoint;
				if (point != null)
					result.Add(point);
			}
			return result;
		}
		internal int LineStart(int offset) {
			return offset == 0 ? 0 : _Text.LastIndexOf('\n', offset - 1) + 1;
		}
		internal int LineEnd(int offset) {
			int end = _Text.IndexOf('\n', offset);
			return end < 0 ? _Text.Length : end;
		}
		internal int LineOf(int offset) {
			int line = 1;
			for (int i = 0; i < offset; i++)
				if (_Text[i] == '\n')
					line++;
			return line;
		}
		internal int LineCount { get { return LineOf(_Text.Length); } }
		/// <summary>
		/// The offset of a 1-based line and column; past the end of the line or text it stops at that end.
		/// </summary>
		internal int OffsetOf(int line, int column) {
			int start = 0;
			for (int i = 1; i < line; i++) {
				int next = _Text.IndexOf('\n', start);
				if (next < 0)
					return _Text.Length;
				start = next + 1;
			}
			return Math.Min(start + Math.Max(column, 1) - 1, LineEnd(start));
		}
	}

	public sealed partial class BufferPoint : EditPoint {
		readonly TextBuffer _Buffer;

		public BufferPoint(TextBuffer buffer, int offset) {
			_Buffer = buffer;
			Offset = offset;
			buffer.Register(this);
		}
		internal int Offset { get; set; }

		public DTE DTE { get { return _Buffer.Document.DTE; } }
		public TextDocument Parent { get { return _Buffer.Document; } }
		public int Line { get { return _Buffer.LineOf(Offset); } }
		public int LineCharOffset { get { return Offset - _Buffer.LineStart(Offset) + 1; } }
		/// <summary>
		/// This equals LineCharOffset, so a tab counts as one column. In EnvDTE, DisplayColumn
		/// expands tabs to the editor's tab size.
		/// </summary>
		public int DisplayColumn { get { return LineCharOffset; } }
		public int AbsoluteCharOffset { get { return Offset + 1; } }
		public bool AtEndOfDocument { get { return Offset == _Buffer.Length; } }
		public bool AtStartOfDocument { get { return Offset == 0; } }
		public bool AtEndOfLine { get { return Offset == _Buffer.LineEnd(Offset); } }
		public bool AtStartOfLine { get { return Offset == _Buffer.LineStart(Offset); } }
		public int LineLength { get { return _Buffer.LineEnd(Offset) - _Buffer.LineStart(Offset); } }
		public bool EqualTo(TextPoint Point) { return AbsoluteCharOffset == Point.AbsoluteCharOffset; }
		public bool LessThan(TextPoint Point) { return AbsoluteCharOffset < Point.AbsoluteCharOffset; }
		public bool GreaterThan(TextPoint Point) { return AbsoluteCharOffset > Point.AbsoluteCharOffset; }
		public EditPoint CreateEditPoint() { return new BufferPoint(_Buffer, Offset); }

		public void CharLeft(int Count) { Offset = Math.Max(0, Offset - Count); }
		public void CharRight(int Count) { Offset = Math.Min(_Buffer.Length, Offset + Count); }
		public void StartOfLine() { Offset = _Buffer.LineStart(Offset); }
		public void EndOfLine() { Offset = _Buffer.LineEnd(Offset); }
		public void StartOfDocument() { Offset = 0; }
		public void EndOfDocument() { Offset = _Buffer.Length; }
		public void LineUp(int Count) { MoveToLineAndOffset(Math.Max(1, Line - Count), LineCharOffset); }
		public void LineDown(int Count) { MoveToLineAndOffset(Math.Min(_Buffer.LineCount, Line + Count), LineCharOffset); }
		public void MoveToPoint(TextPoint Point) { Offset = Point.AbsoluteCharOffset - 1; }
		public void MoveToLineAndOffset(int Line, int Offset) { this.Offset = _Buffer.OffsetOf(Line, Offset); }
		public void MoveToAbsoluteOffset(int Offset) { this.Offset = Math.Min(_Buffer.Length, Math.Max(0, Offset - 1)); }

		/// <summary>
		/// The range from this point to a point, or over a count of characters (back when negative).
		/// </summary>
		void GetRange(object PointOrCount, out int start, out int end) {
			int other = PointOrCount is TextPoint ? ((TextPoint)PointOrCount).AbsoluteCharOffset - 1 : Offset + Convert.ToInt32(PointOrCount);
			other = Math.Min(_Buffer.Length, Math.Max(0, other));
			start = Math.Min(Offset, other);
			end = Math.Max(Offset, other);
		}
		public string GetText(object PointOrCount) {
			int start, end;
			GetRange(PointOrCount, out start, out end);
			return _Buffer.ToFileText(_Buffer.GetText(start, end));
		}
		public string GetLines(int Start, int ExclusiveEnd) {
			int start = _Buffer.OffsetOf(Start, 1);
			int end = _Buffer.LineEnd(_Buffer.OffsetOf(ExclusiveEnd - 1, 1));
			return _Buffer.ToFileText(_Buffer.GetText(start, end));
		}
		/// <summary>
		/// Inserts at this point, which then stands after the inserted text.
		/// </summary>
		public void Insert(string Text) {
			int at = Offset;
			_Buffer.Insert(at, Text);
			Offset = at + Text.Replace("\r\n", "\n").Length;
		}
		public void Delete(object PointOrCount) {
			int start, end;
			GetRange(PointOrCount, out start, out end);
			_Buffer.Delete(start, end);
		}
		/// <summary>
		/// The Flags argument (vsEPReplaceTextOptions) is ignored, so no markers are kept and
		/// nothing is formatted or normalized, unlike EnvDTE, which applies those options.
		/// </summary>
		public void ReplaceText(object PointOrCount, string Text, int Flags) {
			int start, end;
			GetRange(PointOrCount, out start, out end);
			_Buffer.Delete(start, end);
			Offset = start;
			Insert(Text);
		}
	}
}
