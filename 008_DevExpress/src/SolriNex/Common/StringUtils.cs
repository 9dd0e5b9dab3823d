// The core's string helpers that the user controls (014) call: leading and closing white space of a line.
namespace DevExpress.SolriNex.Common {
	public static class StringUtils {
		public static int GetLeadingWhiteSpaceCharCount(string text) {
			if (text == null)
				return 0;
			int count = 0;
			while (count < text.Length && char.IsWhiteSpace(text[count]))
				count++;
			return count;
		}
		public static int GetClosingWhiteSpaceCharCount(string text) {
			if (text == null)
				return 0;
			int count = 0;
			while (count < text.Length && char.IsWhiteSpace(text[text.Length - 1 - count]))
				count++;
			return count;
		}
		public static string GetLeadingWhiteSpace(string text) {
			return text == null ? string.Empty : text.Substring(0, GetLeadingWhiteSpaceCharCount(text));
		}
	}
}
