// Missing own part: the string service the structural parser's callers use (ParserServices.StringService); lines and offsets are 1-based.
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.SolriNex.Text;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// Converts between 1-based line/offset positions (SourcePoint) and 0-based string indexes, and
	/// builds text edits on those conversions. SetText, GetText, RemoveText and PasteText all
	/// resolve their points through ToIndex, so every caller depends on its line splitting agreeing
	/// with ToSourcePoint.
	/// </summary>
	public class StringService : IStringService {
		/// <summary>
		/// "\r\n" comes before "\r" so that a CRLF pair counts as one terminator, both in Split and
		/// in the EndsWith check.
		/// </summary>
		static readonly string[] _LineTerminators = { "\r\n", "\n", "\r" };

		public bool IsNullOrEmpty(string value) { return string.IsNullOrEmpty(value); }
		public string[] SplitLines(string text) { return SplitLines(text, false); }
		public string[] SplitLines(string text, bool removeLastIfEmpty) {
			// A null text counts as empty and yields one empty line. For example, "a\r\nb\n"
			// splits into "a", "b" and "".
			List<string> lines = new List<string>((text ?? string.Empty).Split(_LineTerminators, StringSplitOptions.None));
			// Only a single trailing empty entry is dropped, so "a\r\nb\n" becomes "a" and "b",
			// while "" becomes no lines at all.
			if (removeLastIfEmpty && lines.Count > 0 && lines[lines.Count - 1].Length == 0)
				lines.RemoveAt(lines.Count - 1);
			return lines.ToArray();
		}
		public bool EndsWithLineTerminator(string s) { return GetLastLineTerminatorIndex(s) >= 0; }
		/// <summary>The index where a line terminator ends the text, or -1.</summary>
		public int GetLastLineTerminatorIndex(string s) {
			if (string.IsNullOrEmpty(s)) return -1;
			// Because of the terminator order, "ab\r\n" returns 2 (the start of the pair), not 3.
			foreach (string terminator in _LineTerminators)
				if (s.EndsWith(terminator, StringComparison.Ordinal))
					return s.Length - terminator.Length;
			return -1;
		}
		public TagText GetLastLineTerminator(string s) {
			int index = GetLastLineTerminatorIndex(s);
			return index < 0 ? null : new TagText(s.Substring(index), index);
		}
		public string RemoveLastLineTerminator(string s) {
			int index = GetLastLineTerminatorIndex(s);
			return index < 0 ? s : s.Substring(0, index);
		}
		public int CountLines(string text) { return SplitLines(text).Length; }
		public int GetLineLength(string text, int line) {
			string[] lines = SplitLines(text);
			// The line number is 1-based, and a line outside 1..count gives 0 rather than
			// throwing.
			return line >= 1 && line <= lines.Length ? lines[line - 1].Length : 0;
		}
		public void SplitCodeLine(string textLine, int offset, out string leftText, out string rightText) {
			// The offset is a 1-based column clamped to the line. For "abcd", offset 3 gives "ab"
			// and "cd"; an offset of 0 or less puts everything on the right.
			int index = Math.Max(0, Math.Min((textLine ?? string.Empty).Length, offset - 1));
			leftText = (textLine ?? string.Empty).Substring(0, index);
			rightText = (textLine ?? string.Empty).Substring(index);
		}
		public int ToIndex(string text, SourcePoint point) {
			string[] lines = SplitLines(text);
			int index = 0;
			// The loop adds each earlier line's length plus the width of its actual terminator. A
			// line number past the last line stops at the text's end.
			for (int i = 0; i < point.Line - 1 && i < lines.Length; i++)
				index += lines[i].Length + LineTerminatorLength(text, index + lines[i].Length);
			return index + point.Offset - 1;
		}
		static int LineTerminatorLength(string text, int index) {
			// The index is known to sit just after a split line, so any character there is a
			// terminator. It is 2 only for CRLF, and 0 at the text's end.
			if (index < text.Length - 1 && text[index] == '\r' && text[index + 1] == '\n') return 2;
			return index < text.Length ? 1 : 0;
		}
		public SourcePoint ToSourcePoint(string text, int index) {
			int line = 1, offset = 1;
			for (int i = 0; i < index && i < text.Length; i++) {
				// A '\n' or a lone '\r' starts a new line. A '\r' followed by '\n' neither breaks
				// nor advances, so "ab\r\ncd" at index 5 gives (2,2), the inverse of ToIndex.
				if (text[i] == '\n' || text[i] == '\r' && (i + 1 >= text.Length || text[i + 1] != '\n')) {
					line++;
					offset = 1;
				} else if (text[i] != '\r')
					offset++;
			}
			return new SourcePoint(line, offset);
		}
		public SourceRange ToSourceRange(string text, int startIndex, int endIndex) {
			return new SourceRange(ToSourcePoint(text, startIndex), ToSourcePoint(text, endIndex));
		}
		public string GetText(string text, SourceRange r) {
			int start = ToIndex(text, r.Top), end = ToIndex(text, r.Bottom);
			// A range whose bottom precedes its top gives an empty string.
			return text.Substring(start, Math.Max(0, end - start));
		}
		public string[] FillArray(string text, int length) {
			// A negative length yields an empty array.
			string[] result = new string[Math.Max(0, length)];
			for (int i = 0; i < result.Length; i++)
				result[i] = text;
			return result;
		}
		public string SetText(string fileText, SourceRange[] ranges, string text) {
			SourceRange[] newRanges;
			return SetText(fileText, ranges, text, out newRanges);
		}
		/// <summary>Puts text in place of every range (the last one first, so earlier ranges keep their places).</summary>
		public string SetText(string fileText, SourceRange[] ranges, string text, out SourceRange[] newRanges) {
			List<SourceRange> sorted = new List<SourceRange>(ranges ?? new SourceRange[0]);
			// The sort is by Top, descending. Replacing from the end means text before each range
			// is still unchanged, so its Top index in the edited result stays valid.
			sorted.Sort((x, y) => y.Top.CompareTo(x.Top));
			string result = fileText;
			foreach (SourceRange range in sorted)
				result = RemoveText(result, range.Top, range.Bottom).Insert(ToIndex(result, range.Top), text);
			List<SourceRange> placed = new List<SourceRange>();
			// The new ranges are computed in ascending order, with shift holding how much earlier
			// replacements changed the length. For "abcdef", replacing "b" and "e" with "XYZ"
			// gives "aXYZcdXYZf" and ranges (1,2)-(1,5) and (1,7)-(1,10).
			sorted.Reverse();
			int shift = 0;
			foreach (SourceRange range in sorted) {
				int start = ToIndex(fileText, range.Top) + shift;
				placed.Add(ToSourceRange(result, start, start + text.Length));
				shift += text.Length - (ToIndex(fileText, range.Bottom) - ToIndex(fileText, range.Top));
			}
			newRanges = placed.ToArray();
			return result;
		}
		public string RemoveText(string text, SourcePoint startPoint, SourcePoint endPoint) {
			int start = ToIndex(text, startPoint), end = ToIndex(text, endPoint);
			return text.Remove(start, Math.Max(0, end - start));
		}
		public string PasteText(string text, int line, int offset, string value) { return PasteText(text, new SourcePoint(line, offset), value); }
		public string PasteText(string text, SourcePoint pastePoint, string value) { return text.Insert(ToIndex(text, pastePoint), value ?? string.Empty); }
		/// <summary>Takes the tagged parts (startTag...endTag) out of value and says where they stood.</summary>
		public TagText[] RemoveTextTags(ref string value, string startTag, string endTag) {
			List<TagText> result = new List<TagText>();
			StringBuilder text = new StringBuilder();
			int index = 0;
			while (value != null && index < value.Length) {
				// An end tag is searched only after a found start tag. An unmatched start tag, or
				// no more start tags, copies the rest of the value verbatim.
				int start = value.IndexOf(startTag, index, StringComparison.Ordinal);
				int end = start < 0 ? -1 : value.IndexOf(endTag, start + startTag.Length, StringComparison.Ordinal);
				if (end < 0) {
					text.Append(value.Substring(index));
					break;
				}
				text.Append(value, index, start - index);
				// Each tag's position is the length of the stripped text so far, i.e. its index in
				// the resulting value. For "a[x]b[y]" with "[" and "]", the value becomes "ab"
				// with ("x",1) and ("y",2).
				result.Add(new TagText(value.Substring(start + startTag.Length, end - start - startTag.Length), text.Length));
				index = end + endTag.Length;
			}
			// A null value stays null and yields no tags.
			if (value != null)
				value = text.ToString();
			return result.ToArray();
		}
		public int GetClosingWhiteSpaceCharCount(string text) {
			int count = 0;
			// This counts trailing whitespace only: "ab \t" gives 2, and null or "" gives 0.
			for (int i = (text ?? string.Empty).Length - 1; i >= 0 && char.IsWhiteSpace(text[i]); i--)
				count++;
			return count;
		}
	}
}
