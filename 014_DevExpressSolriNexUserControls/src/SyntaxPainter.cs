// Missing own part: the painter of the code view's lines (tokens in their syntax colours, emphasis backgrounds,
// the emphasis outline), opaque or, during a fade, with the transition's opacity.
using System;
using System.Drawing;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Text;

namespace DevExpress.SolriNex.UserControls {
	/// <summary>
	/// Paints a code-view line in layers: the background by line emphasis, then token text
	/// positioned by measured width, plus border lines. During a fade, every brush and the pen take
	/// the transition opacity instead of being opaque. The border pen is one static object rebuilt
	/// whenever the caller's recorded opacity differs.
	/// </summary>
	public static class SyntaxPainter {
		/// <summary>
		/// This tab size is used when the core is not initialized, no language is given, or the
		/// options hold no value.
		/// </summary>
		const int INT_DefaultTabSize = 4;
		/// <summary>
		/// The pen is shared by all callers and recreated only when the opacity changes. Callers
		/// track the opacity it was built with through a ref argument.
		/// </summary>
		static Pen _BorderPen;
		static Color _BorderColor = SystemColors.ControlDark;

		static Brush GetBrush(CodeBrush codeBrush, bool transitioning, int transitionOpacity) {
			return transitioning ? codeBrush.GetTransparentBrush(transitionOpacity) : codeBrush.GetOpaqueBrush();
		}
		/// <summary>
		/// A null or unlisted category falls back to plain-text colours.
		/// </summary>
		static IFontAndColorSetting GetSetting(string category) {
			switch (category) {
				case TokenCategory.Keyword: return SyntaxPainterFontAndColorProvider.Keyword;
				case TokenCategory.Identifier: return SyntaxPainterFontAndColorProvider.Identifier;
				case TokenCategory.PreprocessorKeyword: return SyntaxPainterFontAndColorProvider.PreprocessorKeyword;
				case TokenCategory.Operator: return SyntaxPainterFontAndColorProvider.Operator;
				case TokenCategory.String: return SyntaxPainterFontAndColorProvider.String;
				case TokenCategory.Number: return SyntaxPainterFontAndColorProvider.Number;
				case TokenCategory.Comment: return SyntaxPainterFontAndColorProvider.Comment;
				case TokenCategory.XMLDocComment: return SyntaxPainterFontAndColorProvider.XMLDocComment;
				default: return SyntaxPainterFontAndColorProvider.PlainText;
			}
		}
		static CodeBrush GetTextBrush(TextPalette palette, CodeEmphasis emphasis) {
			switch (emphasis) {
				case CodeEmphasis.IncreaseEmphasis: return palette.TextBrush.GetIncreasedEmphasisBrush(TextLayer.Foreground);
				case CodeEmphasis.DecreaseEmphasis: return palette.TextBrush.GetDecreasedEmphasisBrush(TextLayer.Foreground);
				default: return palette.TextBrush;
			}
		}
		static void PaintText(Graphics graphics, Rectangle lineRect, string line, int column, string text, TextPalette palette, Font font, Font boldFont, bool transitioning, int transitionOpacity, StringFormat format, CodeEmphasis emphasis) {
			// Measuring the line's prefix up to the column keeps each token aligned with the whole
			// line's layout. Column 1 measures an empty prefix, and the prefix is clamped to the
			// line.
			float left = lineRect.Left + GetTextWidth(graphics, line.Substring(0, Math.Min(column - 1, line.Length)), font, format);
			Brush brush = GetBrush(GetTextBrush(palette, emphasis), transitioning, transitionOpacity);
			// The width is clamped to zero when the text starts past the line's right edge.
			RectangleF textRect = new RectangleF(left, lineRect.Top, Math.Max(lineRect.Right - left, 0), lineRect.Height);
			graphics.DrawString(text, palette.IsBold ? boldFont : font, brush, textRect, format);
		}
		/// <summary>
		/// Draws each token of the line at its column in its category's colour; the emphasis callback tells, by the
		/// token's column, whether it is drawn emphasised, lowered or plain. A line without tokens is plain text.
		/// </summary>
		public static void PaintForegroundTokens(Graphics graphics, Rectangle lineRect, TokenCollection lineTokens, string line, string languageID, Font font, Font boldFont, float spaceWidth, bool transitioning, int transitionOpacity, StringFormat format, EmphasisCallback isEmphasized) {
			if (line == null)
				return;
			if (lineTokens == null || lineTokens.Count == 0) {
				if (line.Length > 0)
					PaintText(graphics, lineRect, line, 1, line, new TextPalette(SyntaxPainterFontAndColorProvider.PlainText), font, boldFont, transitioning, transitionOpacity, format, isEmphasized == null ? CodeEmphasis.Normal : isEmphasized(1));
				return;
			}
			foreach (Token token in lineTokens) {
				if (token.Column > line.Length)
					continue;
				// EndColumn is exclusive and clipped to the line's end. For "abc", a token at
				// column 2 ending at 10 gives min(10,4) - 2 = 2 characters, "bc".
				int length = Math.Min(token.EndColumn, line.Length + 1) - token.Column;
				if (length <= 0)
					continue;
				CategorizedToken categorized = token as CategorizedToken;
				TextPalette palette = new TextPalette(GetSetting(categorized == null ? null : categorized.Category));
				// Emphasis is asked once per token, at its start column, so a token spanning the
				// emphasis edge is drawn in a single emphasis.
				CodeEmphasis emphasis = isEmphasized == null ? CodeEmphasis.Normal : isEmphasized(token.Column);
				PaintText(graphics, lineRect, line, token.Column, line.Substring(token.Column - 1, length), palette, font, boldFont, transitioning, transitionOpacity, format, emphasis);
			}
		}
		/// <summary>
		/// Fills the line's background: lowered all over (LowContrast), plain (Normal), or lowered with the emphasised
		/// spans (pixel positions in the text, before scrolling) in the emphasis colour (Mixed).
		/// </summary>
		public static void PaintLineBackground(Graphics graphics, Rectangle lineRect, int leftPixel, LineEmphasis emphasis, int[] emphasisStarts, int[] emphasisEnds, Brush decreaseEmphasisBrush, Brush emphasisBrush, bool transitioning, int transitionOpacity) {
			// A supplied brush is used as is; otherwise the lowered default background takes the
			// transition opacity.
			Brush lowered = decreaseEmphasisBrush ?? GetDecreasedEmphasisBackBrush(transitioning, transitionOpacity);
			switch (emphasis) {
				case LineEmphasis.LowContrast:
					graphics.FillRectangle(lowered, lineRect);
					break;
				case LineEmphasis.Mixed:
					// Mixed first lowers the whole line, then overpaints each span shifted left by
					// leftPixel. A span 120..180 with leftPixel 100 fills x 20, width 60. Empty or
					// reversed spans are skipped, and unpaired entries are ignored.
					graphics.FillRectangle(lowered, lineRect);
					Brush emphasised = emphasisBrush ?? GetBrush(TextPalette.DefaultBackBrush.GetIncreasedEmphasisBrush(TextLayer.Background), transitioning, transitionOpacity);
					for (int i = 0; i < emphasisStarts.Length && i < emphasisEnds.Length; i++)
						if (emphasisEnds[i] > emphasisStarts[i])
							graphics.FillRectangle(emphasised, emphasisStarts[i] - leftPixel, lineRect.Top, emphasisEnds[i] - emphasisStarts[i], lineRect.Height);
					break;
				// Normal, and any other value, gets the default background.
				default:
					graphics.FillRectangle(GetDefaultBackBrush(transitioning, transitionOpacity), lineRect);
					break;
			}
		}
		public static float GetTextWidth(Graphics graphics, string text, Font font, StringFormat format) {
			if (string.IsNullOrEmpty(text))
				return 0;
			// int.MaxValue as the layout width keeps the text from wrapping, so the measure is of
			// a single run.
			return graphics.MeasureString(text, font, int.MaxValue, format).Width;
		}
		/// <summary>The language's tab size from the editor's options (Tabs section), 4 without one.</summary>
		public static int GetTabSize(string languageID) {
			if (!SolriNex.Core.SolriNex.Initialized || string.IsNullOrEmpty(languageID))
				return INT_DefaultTabSize;
			// The storage is disposed after the single read: the key "TabSize" in the language's
			// section, defaulting to 4.
			using (DecoupledStorage storage = SolriNex.Core.SolriNex.Options.GetStorage("Editor", "Tabs"))
				return storage.ReadInt32(languageID, "TabSize", INT_DefaultTabSize);
		}
		public static Pen GetBorderPen(bool transitioning, int transitionOpacity, ref int lastTransitionOpacity) {
			// 255 makes the pen fully opaque outside a fade.
			int opacity = transitioning ? transitionOpacity : 255;
			// The old pen is disposed before it is replaced, and the caller's last opacity is
			// updated so the next call with the same opacity reuses the pen.
			if (_BorderPen == null || lastTransitionOpacity != opacity) {
				if (_BorderPen != null)
					_BorderPen.Dispose();
				_BorderPen = new Pen(Color.FromArgb(opacity, _BorderColor));
				lastTransitionOpacity = opacity;
			}
			return _BorderPen;
		}
		public static void HorizontalLine(Graphics graphics, float yPos, float left, float right, bool transitioning, int transitionOpacity, ref int lastTransitionOpacity) {
			graphics.DrawLine(GetBorderPen(transitioning, transitionOpacity, ref lastTransitionOpacity), left, yPos, right, yPos);
		}
		public static void VerticalLine(Graphics graphics, float xPos, float top, float bottom, bool transitioning, int transitionOpacity, ref int lastTransitionOpacity) {
			graphics.DrawLine(GetBorderPen(transitioning, transitionOpacity, ref lastTransitionOpacity), xPos, top, xPos, bottom);
		}
		/// <summary>
		/// The default back brush is returned opaque, or at the transition opacity during a fade.
		/// </summary>
		public static Brush GetDefaultBackBrush(bool transitioning, int transitionOpacity) {
			return GetBrush(TextPalette.DefaultBackBrush, transitioning, transitionOpacity);
		}
		public static Brush GetDecreasedEmphasisBackBrush(bool transitioning, int transitionOpacity) {
			// The lowered background is the default back brush's decreased-emphasis variant for
			// the background layer.
			return GetBrush(TextPalette.DefaultBackBrush.GetDecreasedEmphasisBrush(TextLayer.Background), transitioning, transitionOpacity);
		}
	}
}
