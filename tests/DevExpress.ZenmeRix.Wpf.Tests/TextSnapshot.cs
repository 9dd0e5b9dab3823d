/*
 * Serves a fixed string as a text snapshot whose lines break only at '\n'. The constructor builds
 * every TextSnapshotLine once, with its start, length and break length. Text reads go to the
 * string, and line lookups go to that list. GetLineNumberFromPosition walks the list in order.
 * Members that need a buffer, version, content type or tracking throw NotSupportedException. Each
 * line derives its points and spans from its stored numbers and reads its text back through the
 * snapshot.
 */
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.Text;

// The editor's part: a text snapshot over a string, its lines split at "\n", as Visual Studio hands them to the add-in.
class TextSnapshot : ITextSnapshot {
	readonly string _Text;
	readonly List<TextSnapshotLine> _Lines = new List<TextSnapshotLine>();
	public TextSnapshot(string text) {
		_Text = text;
		int start = 0;
		// The loop runs up to i == Length, so the last line is always added. "abc\n" yields "abc"
		// and an empty line at 4, and "" yields one empty line.
		for(int i = 0; i <= text.Length; i++)
			if(i == text.Length || text[i] == '\n') {
				// Lines cut at '\n' get break length 1 and the last line gets 0. A '\r' stays in
				// the line's text.
				_Lines.Add(new TextSnapshotLine(this, _Lines.Count, start, i - start, i < text.Length ? 1 : 0));
				// The next line starts just after the '\n'.
				start = i + 1;
			}
	}
	public int Length { get { return _Text.Length; } }
	public int LineCount { get { return _Lines.Count; } }
	public char this[int position] { get { return _Text[position]; } }
	public string GetText() { return _Text; }
	public string GetText(int startIndex, int length) { return _Text.Substring(startIndex, length); }
	public string GetText(Span span) { return GetText(span.Start, span.Length); }
	/// <summary>
	/// A line number out of range throws from the list indexer.
	/// </summary>
	public ITextSnapshotLine GetLineFromLineNumber(int lineNumber) { return _Lines[lineNumber]; }
	public ITextSnapshotLine GetLineFromPosition(int position) { return _Lines[GetLineNumberFromPosition(position)]; }
	public int GetLineNumberFromPosition(int position) {
		// Position equal to Length is allowed and maps to the last line.
		if(position < 0 || position > _Text.Length) throw new ArgumentOutOfRangeException("position");
		int line = 0;
		while(line + 1 < _Lines.Count && _Lines[line + 1].Start.Position <= position) line++;
		return line;
	}
	/// <summary>
	/// The list itself is returned, typed as IEnumerable.
	/// </summary>
	public IEnumerable<ITextSnapshotLine> Lines { get { return _Lines; } }
	public char[] ToCharArray(int startIndex, int length) { return GetText(startIndex, length).ToCharArray(); }
	public void CopyTo(int sourceIndex, char[] destination, int destinationIndex, int count) { _Text.CopyTo(sourceIndex, destination, destinationIndex, count); }
	public ITextBuffer TextBuffer { get { throw new NotSupportedException(); } }
	public Microsoft.VisualStudio.Utilities.IContentType ContentType { get { throw new NotSupportedException(); } }
	public ITextVersion Version { get { throw new NotSupportedException(); } }
	public ITrackingPoint CreateTrackingPoint(int position, PointTrackingMode trackingMode) { throw new NotSupportedException(); }
	public ITrackingPoint CreateTrackingPoint(int position, PointTrackingMode trackingMode, TrackingFidelityMode trackingFidelity) { throw new NotSupportedException(); }
	public ITrackingSpan CreateTrackingSpan(Span span, SpanTrackingMode trackingMode) { throw new NotSupportedException(); }
	public ITrackingSpan CreateTrackingSpan(Span span, SpanTrackingMode trackingMode, TrackingFidelityMode trackingFidelity) { throw new NotSupportedException(); }
	public ITrackingSpan CreateTrackingSpan(int start, int length, SpanTrackingMode trackingMode) { throw new NotSupportedException(); }
	public ITrackingSpan CreateTrackingSpan(int start, int length, SpanTrackingMode trackingMode, TrackingFidelityMode trackingFidelity) { throw new NotSupportedException(); }
	public void Write(System.IO.TextWriter writer, Span span) { writer.Write(GetText(span)); }
	public void Write(System.IO.TextWriter writer) { writer.Write(_Text); }
}

class TextSnapshotLine : ITextSnapshotLine {
	readonly TextSnapshot _Snapshot;
	/// <summary>
	/// _BreakLength is 1 for a line ended by '\n' and 0 for the final line.
	/// </summary>
	readonly int _Number, _Start, _Length, _BreakLength;
	public TextSnapshotLine(TextSnapshot snapshot, int number, int start, int length, int breakLength) {
		_Snapshot = snapshot; _Number = number; _Start = start; _Length = length; _BreakLength = breakLength;
	}
	public ITextSnapshot Snapshot { get { return _Snapshot; } }
	public int LineNumber { get { return _Number; } }
	public SnapshotPoint Start { get { return new SnapshotPoint(_Snapshot, _Start); } }
	public int Length { get { return _Length; } }
	public int LengthIncludingLineBreak { get { return _Length + _BreakLength; } }
	public int LineBreakLength { get { return _BreakLength; } }
	/// <summary>
	/// End stops before the line break, and EndIncludingLineBreak adds _BreakLength.
	/// </summary>
	public SnapshotPoint End { get { return new SnapshotPoint(_Snapshot, _Start + _Length); } }
	public SnapshotPoint EndIncludingLineBreak { get { return new SnapshotPoint(_Snapshot, _Start + _Length + _BreakLength); } }
	public SnapshotSpan Extent { get { return new SnapshotSpan(Start, End); } }
	public SnapshotSpan ExtentIncludingLineBreak { get { return new SnapshotSpan(Start, EndIncludingLineBreak); } }
	public string GetText() { return _Snapshot.GetText(_Start, _Length); }
	public string GetTextIncludingLineBreak() { return _Snapshot.GetText(_Start, LengthIncludingLineBreak); }
	/// <summary>
	/// Returns "\n", or "" for the last line.
	/// </summary>
	public string GetLineBreakText() { return _Snapshot.GetText(_Start + _Length, _BreakLength); }
}
