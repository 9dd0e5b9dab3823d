// Stand-in for the add-in's source positions: points and ranges in a file (1-based lines and offsets).
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	public struct SourcePoint : IComparable<SourcePoint> {
		public static readonly SourcePoint Empty = new SourcePoint(0, 0);
		int _Line;
		int _Offset;
		public SourcePoint(int line, int offset) {
			_Line = line;
			_Offset = offset;
		}
		public int Line { get { return _Line; } set { _Line = value; } }
		public int Offset { get { return _Offset; } set { _Offset = value; } }
		public bool IsEmpty { get { return _Line == 0 && _Offset == 0; } }
		public int CompareTo(SourcePoint other) {
			if (_Line != other._Line)
				return _Line.CompareTo(other._Line);
			return _Offset.CompareTo(other._Offset);
		}
		public static bool operator ==(SourcePoint a, SourcePoint b) { return a._Line == b._Line && a._Offset == b._Offset; }
		public static bool operator !=(SourcePoint a, SourcePoint b) { return !(a == b); }
		public static bool operator <(SourcePoint a, SourcePoint b) { return a.CompareTo(b) < 0; }
		public static bool operator >(SourcePoint a, SourcePoint b) { return a.CompareTo(b) > 0; }
		public static bool operator <=(SourcePoint a, SourcePoint b) { return a.CompareTo(b) <= 0; }
		public static bool operator >=(SourcePoint a, SourcePoint b) { return a.CompareTo(b) >= 0; }
		public static implicit operator TextPoint(SourcePoint p) { return new TextPoint(p._Line, p._Offset); }
		public override bool Equals(object obj) { return obj is SourcePoint && this == (SourcePoint)obj; }
		public override int GetHashCode() { return (_Line << 12) ^ _Offset; }
		public override string ToString() { return string.Format("({0},{1})", _Line, _Offset); }
	}

	[Serializable]
	public struct SourceRange {
		public static readonly SourceRange Empty = new SourceRange(SourcePoint.Empty, SourcePoint.Empty);
		SourcePoint _Start;
		SourcePoint _End;
		public SourceRange(SourcePoint start, SourcePoint end) {
			_Start = start;
			_End = end;
		}
		public SourceRange(int startLine, int startOffset, int endLine, int endOffset)
			: this(new SourcePoint(startLine, startOffset), new SourcePoint(endLine, endOffset)) {
		}
		public SourceRange(SourcePoint point) : this(point, point) { }
		public SourcePoint Start { get { return _Start; } set { _Start = value; } }
		public SourcePoint End { get { return _End; } set { _End = value; } }
		public SourcePoint Top { get { return _Start <= _End ? _Start : _End; } }
		public SourcePoint Bottom { get { return _Start <= _End ? _End : _Start; } }
		public int LowerBound { get { return Top.Line; } }
		public int UpperBound { get { return Bottom.Line; } }
		public bool IsEmpty { get { return _Start == _End; } }
		public int LineCount { get { return Bottom.Line - Top.Line + 1; } }
		public bool Contains(SourcePoint point) { return Top <= point && point <= Bottom; }
		public bool Contains(int line, int offset) { return Contains(new SourcePoint(line, offset)); }
		public bool Contains(SourceRange range) { return Contains(range.Top) && Contains(range.Bottom); }
		public bool FastContains(SourceRange range) { return Contains(range); }
		public bool IntersectsWith(SourceRange range) { return Top <= range.Bottom && range.Top <= Bottom; }
		public SourceRange OffsetRange(int lines, int offset) {
			return new SourceRange(_Start.Line + lines, _Start.Offset + offset, _End.Line + lines, _End.Offset + offset);
		}
		public SourceRange ToSourceRange() { return this; }
		public TextRange Clone() { return new TextRange(_Start, _End); }
		/// <summary>The range with its start before its end.</summary>
		public SourceRange LogicalRange { get { return new SourceRange(Top, Bottom); } }
		public bool StartsBefore(SourcePoint point) { return Top < point; }
		public bool StartsBefore(int line, int offset) { return Top < new SourcePoint(line, offset); }
		public bool StartsAfter(int line, int offset) { return Top > new SourcePoint(line, offset); }
		public bool EndsBefore(int line, int offset) { return Bottom < new SourcePoint(line, offset); }
		public bool StartsBefore(SourceRange range) { return Top < range.Top; }
		public bool StartsAfter(SourcePoint point) { return Top > point; }
		public bool StartsAfter(SourceRange range) { return Top > range.Bottom; }
		public bool EndsBefore(SourcePoint point) { return Bottom < point; }
		public bool EndsBefore(SourceRange range) { return Bottom < range.Top; }
		public SourceRange Union(SourceRange range) {
			if (IsEmpty) return range;
			if (range.IsEmpty) return this;
			return new SourceRange(Top <= range.Top ? Top : range.Top, Bottom >= range.Bottom ? Bottom : range.Bottom);
		}
		public static bool operator ==(SourceRange a, SourceRange b) { return a._Start == b._Start && a._End == b._End; }
		public static bool operator !=(SourceRange a, SourceRange b) { return !(a == b); }
		public static implicit operator TextRange(SourceRange r) { return new TextRange(r._Start, r._End); }
		public static implicit operator SourceRange(TextRange r) { return new SourceRange(r.Start.Line, r.Start.Offset, r.End.Line, r.End.Offset); }
		public override bool Equals(object obj) { return obj is SourceRange && this == (SourceRange)obj; }
		public override int GetHashCode() { return _Start.GetHashCode() * 31 ^ _End.GetHashCode(); }
		public override string ToString() { return _Start.ToString() + "-" + _End.ToString(); }
	}

	public class SourceRangeComparer : IComparer<SourceRange> {
		public int Compare(SourceRange x, SourceRange y) {
			int result = x.Start.CompareTo(y.Start);
			return result != 0 ? result : x.End.CompareTo(y.End);
		}
	}

	[Serializable]
	public struct TextPoint {
		int _Line;
		int _Offset;
		public TextPoint(int line, int offset) {
			_Line = line;
			_Offset = offset;
		}
		public int Line { get { return _Line; } }
		public int Offset { get { return _Offset; } }
		public void Set(int line, int offset) {
			_Line = line;
			_Offset = offset;
		}
		public static implicit operator SourcePoint(TextPoint p) { return new SourcePoint(p._Line, p._Offset); }
	}

	[Serializable]
	public struct TextRange {
		public static readonly TextRange Empty = new TextRange(new TextPoint(), new TextPoint());
		TextPoint _Start;
		TextPoint _End;
		public TextRange(TextPoint start, TextPoint end) {
			_Start = start;
			_End = end;
		}
		public TextRange(SourcePoint start, SourcePoint end) : this((TextPoint)start, (TextPoint)end) { }
		public TextPoint Start { get { return _Start; } }
		public TextPoint End { get { return _End; } }
		public bool IsEmpty { get { return _Start.Line == _End.Line && _Start.Offset == _End.Offset; } }
		public bool Contains(TextPoint point) { return ((SourceRange)this).Contains((SourcePoint)point); }
		public SourceRange ToSourceRange() { return (SourceRange)this; }
		public TextRange Clone() { return new TextRange(_Start, _End); }
		public static bool operator ==(TextRange a, TextRange b) { return (SourceRange)a == (SourceRange)b; }
		public static bool operator !=(TextRange a, TextRange b) { return !(a == b); }
		public static bool operator ==(TextRange a, SourceRange b) { return (SourceRange)a == b; }
		public static bool operator !=(TextRange a, SourceRange b) { return !(a == b); }
		public static bool operator ==(SourceRange a, TextRange b) { return a == (SourceRange)b; }
		public static bool operator !=(SourceRange a, TextRange b) { return !(a == b); }
		public override bool Equals(object obj) { return obj is TextRange && this == (TextRange)obj; }
		public override int GetHashCode() { return ((SourceRange)this).GetHashCode(); }
	}

	/// <summary>A range together with the file it lies in.</summary>
	public class FileSourceRange {
		public FileSourceRange(SourceFile file, SourceRange range) {
			File = file;
			Range = range;
		}
		/// <summary>A range of an element, in the element's first file.</summary>
		public FileSourceRange(IElement element, SourceRange range) : this(element == null ? null : element.FirstFile as SourceFile, range) { }
		public SourceFile File { get; private set; }
		public SourceRange Range { get; set; }
		/// <summary>What the core keeps with a changed range (the ranges to link inside it).</summary>
		public object Data { get; set; }
	}

	public interface ITextRangeCollection : IEnumerable<TextRange> {
		int Count { get; }
		TextRange this[int index] { get; }
	}
	[Serializable]
	public class TextRangeCollection : List<TextRange>, ITextRangeCollection {
		public TextRangeCollection() { }
		public TextRangeCollection(IEnumerable<TextRange> ranges) : base(ranges) { }
	}
}
