// Stand-in of the add-in's lexical tokens (DevExpress.SolriNex.Text) and of the language service's GetTokens: the text
// of C# and Basic is scanned by Roslyn into tokens that carry their colour category.
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using CS = Microsoft.CodeAnalysis.CSharp;
using VBasic = Microsoft.CodeAnalysis.VisualBasic;
using Microsoft.CodeAnalysis;

namespace DevExpress.SolriNex.Text {
	/// <summary>A piece of source text; lines and columns are 1-based, the end column one past the last character.</summary>
	public class Token {
		public Token(int line, int column, int endLine, int endColumn, int type, string value) {
			Line = line;
			Column = column;
			EndLine = endLine;
			EndColumn = endColumn;
			Type = type;
			Value = value;
		}
		public int Line { get; set; }
		public int Column { get; set; }
		public int EndLine { get; set; }
		public int EndColumn { get; set; }
		public int Type { get; set; }
		public string Value { get; set; }
	}
	/// <summary>A token with the syntax category it is coloured by (Keyword, Comment, String, ...).</summary>
	public class CategorizedToken : Token {
		public CategorizedToken(int line, int column, int endLine, int endColumn, int type, string value) : base(line, column, endLine, endColumn, type, value) { }
		public string Category { get; set; }
	}
	public class TokenCollection : CollectionBase {
		public int Add(Token token) { return List.Add(token); }
		public Token this[int index] { get { return (Token)List[index]; } }
	}
	public static class TokenCategory {
		public const string Keyword = "Keyword";
		public const string Identifier = "Identifier";
		public const string PlainText = "PlainText";
		public const string PreprocessorKeyword = "PreprocessorKeyword";
		public const string Operator = "Operator";
		public const string String = "String";
		public const string Number = "Number";
		public const string Comment = "Comment";
		public const string XMLDocComment = "XMLDocComment";
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	using DevExpress.SolriNex.Text;

	/// <summary>The tokens of a text in one language and the category of each (Keyword, Identifier, ...).</summary>
	public interface ITokenCategoryHelper {
		TokenCollection GetTokens(string text);
		string GetTokenCategory(Token token);
	}
	public static class TokenCategoryHelperFactory {
		public static ITokenCategoryHelper CreateHelper(ParserLanguageID language) {
			return new TokenCategoryHelper(language == ParserLanguageID.Basic ? LanguageService.Basic : LanguageService.CSharp);
		}
		class TokenCategoryHelper : ITokenCategoryHelper {
			readonly string _Language;
			public TokenCategoryHelper(string language) { _Language = language; }
			public TokenCollection GetTokens(string text) { return new LanguageService().GetTokens(text, _Language) ?? new TokenCollection(); }
			public string GetTokenCategory(Token token) {
				CategorizedToken categorized = token as CategorizedToken;
				return categorized == null ? TokenCategory.PlainText : categorized.Category;
			}
		}
	}

	public static class LanguageServiceTokens {
		/// <summary>The tokens of a C# or Basic text, comments and directives included; none for other languages.</summary>
		public static TokenCollection GetTokens(this ILanguageService service, string text, string languageID) {
			if (text == null)
				return null;
			string language = service.GetLanguageID(languageID ?? string.Empty);
			IEnumerable<SyntaxToken> tokens;
			if (language == LanguageService.CSharp)
				tokens = CS.SyntaxFactory.ParseTokens(text);
			else if (language == LanguageService.Basic)
				tokens = VBasic.SyntaxFactory.ParseTokens(text);
			else
				return null;
			TokenLines lines = new TokenLines(text);
			TokenCollection result = new TokenCollection();
			foreach (SyntaxToken token in tokens) {
				foreach (SyntaxTrivia trivia in token.LeadingTrivia)
					AddTrivia(result, lines, trivia);
				if (token.Span.Length > 0)
					result.Add(lines.Create(token.Span.Start, token.Span.End, token.RawKind, token.Text, GetCategory(token)));
				foreach (SyntaxTrivia trivia in token.TrailingTrivia)
					AddTrivia(result, lines, trivia);
			}
			return result;
		}
		static void AddTrivia(TokenCollection result, TokenLines lines, SyntaxTrivia trivia) {
			string category = GetCategory(trivia);
			if (category != null && trivia.Span.Length > 0)
				result.Add(lines.Create(trivia.Span.Start, trivia.Span.End, trivia.RawKind, trivia.ToString(), category));
		}
		static string GetCategory(SyntaxTrivia trivia) {
			string kind = trivia.Language == LanguageNames.CSharp ? ((CS.SyntaxKind)trivia.RawKind).ToString() : ((VBasic.SyntaxKind)trivia.RawKind).ToString();
			if (kind.Contains("DocumentationComment"))
				return TokenCategory.XMLDocComment;
			if (kind.Contains("Comment"))
				return TokenCategory.Comment;
			if (trivia.HasStructure || kind.Contains("Directive") || kind == "DisabledTextTrivia")
				return TokenCategory.PreprocessorKeyword;
			return null;
		}
		static string GetCategory(SyntaxToken token) {
			bool isKeyword = token.Language == LanguageNames.CSharp ? CS.SyntaxFacts.IsKeywordKind((CS.SyntaxKind)token.RawKind) : VBasic.SyntaxFacts.IsKeywordKind((VBasic.SyntaxKind)token.RawKind);
			if (isKeyword)
				return TokenCategory.Keyword;
			string kind = token.Language == LanguageNames.CSharp ? ((CS.SyntaxKind)token.RawKind).ToString() : ((VBasic.SyntaxKind)token.RawKind).ToString();
			if (kind == "IdentifierToken")
				return TokenCategory.Identifier;
			if (kind.Contains("String") || kind.Contains("Character") || kind.Contains("Char"))
				return TokenCategory.String;
			if (kind.Contains("Numeric") || kind.Contains("Integer") || kind.Contains("FloatingLiteral") || kind.Contains("DecimalLiteral"))
				return TokenCategory.Number;
			if (kind.Contains("Punctuation") || kind.EndsWith("Token"))
				return TokenCategory.Operator;
			return TokenCategory.PlainText;
		}

		/// <summary>Turns character positions of a text into 1-based lines and columns.</summary>
		class TokenLines {
			readonly List<int> _Starts = new List<int> { 0 };
			public TokenLines(string text) {
				for (int i = 0; i < text.Length; i++)
					if (text[i] == '\n')
						_Starts.Add(i + 1);
			}
			void Locate(int position, out int line, out int column) {
				int index = _Starts.BinarySearch(position);
				if (index < 0)
					index = ~index - 1;
				line = index + 1;
				column = position - _Starts[index] + 1;
			}
			public Token Create(int start, int end, int type, string value, string category) {
				int line, column, endLine, endColumn;
				Locate(start, out line, out column);
				Locate(end, out endLine, out endColumn);
				CategorizedToken token = new CategorizedToken(line, column, endLine, endColumn, type, value);
				token.Category = category;
				return token;
			}
		}
	}
}
