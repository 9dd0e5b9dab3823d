/*
 * Contract for the text utilities used by the parser: splitting and counting lines, detecting line
 * terminators, converting between string indexes and source points or ranges, and replacing,
 * removing or pasting text.
 */
using System.Diagnostics.CodeAnalysis;
namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// Suppresses code-analysis rule CA1506 on this interface because of its coupling to TagText.
	/// </summary>
	[SuppressMessage("Microsoft.Maintainability", "CA1506:AvoidExcessiveClassCoupling", MessageId = "DevExpress.SolriNex.Text.TagText")]
	public interface IStringService {
		bool IsNullOrEmpty(string value);
		string[] SplitLines(string text);

		bool EndsWithLineTerminator(string s);
		int GetLastLineTerminatorIndex(string s);
		Text.TagText GetLastLineTerminator(string s);

		int GetLineLength(string text, int line);
		int CountLines(string text);
		string[] SplitLines(string text, bool removeLastIfEmpty);
		/// <summary>
		/// Returns the line's text split at offset through the two out parameters.
		/// </summary>
		void SplitCodeLine(string textLine, int offset, out string leftText, out string rightText);

		string GetText(string text, SourceRange r);

		string[] FillArray(string text, int length);

		string SetText(string fileText, SourceRange[] ranges, string text);
		string SetText(string fileText, SourceRange[] ranges, string text, out SourceRange[] newRanges);

		string RemoveText(string text, SourcePoint statPoint, SourcePoint endPoint);

		string PasteText(string text, int line, int offset, string value);
		string PasteText(string text, SourcePoint pastePoint, string value);

		SourceRange ToSourceRange(string text, int startIndex, int endIndex);
		SourcePoint ToSourcePoint(string text, int index);
		int ToIndex(string text, SourcePoint point);

		/// <summary>
		/// Takes value by ref, so the caller's variable may be reassigned with the resulting text.
		/// </summary>
		DevExpress.SolriNex.Text.TagText[] RemoveTextTags(ref string value, string startTag, string endTag);

		int GetClosingWhiteSpaceCharCount(string text);
		string RemoveLastLineTerminator(string s);
	}
}
