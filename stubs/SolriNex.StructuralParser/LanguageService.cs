// Stand-in for the add-in's language service: language ids, keywords, comments, parsing of snippets and code generation.
using System;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	public interface IDocumentServices {
		string GetText(string fileName, bool threadHandling);
	}

	public interface ILanguageService {
		string GetLanguageID(string extensionOrLanguageName);
		string GetLanguageID(IElement element);
		bool IsJavaScriptLanguage(string language);
		bool IsCaseSensitive { get; }
		bool IsCPlusPlus { get; }
		bool IsNativeCPlusPlus { get; }
		ElementBuilder GetActiveElementBuilder();
		string GetComment(string text, string language);
		string TypeAccessOperator { get; }
		string GetSimpleTypeName(string fullTypeName);
		bool IsBuiltInType(string fullTypeName);
		bool IsKeyword(string name);
		bool IsTrailingIdentifierChar(char c);
		string GetSupportedFileExtensions(string language);
		Expression ParseExpression(string code, int line, int offset, string language);
		Expression ParseTypeReferenceExpression(string code, int line, int offset, string language);
		string GenerateElement(LanguageElement element);
		string GenerateElement(LanguageElement element, string language);
		string GenerateExpressionCode(Expression expression);
		ParserBase GetParserFromFileExt(string extension);
	}

	/// <summary>The language service for C#, Visual Basic, JavaScript, CSS and markup files.</summary>
	public class LanguageService : ILanguageService {
		public const string CSharp = "CSharp";
		public const string Basic = "Basic";
		public const string JavaScript = "JavaScript";
		static readonly Dictionary<string, string> _SimpleTypeNames = new Dictionary<string, string> {
			{ "System.Boolean", "bool" }, { "System.Byte", "byte" }, { "System.SByte", "sbyte" }, { "System.Char", "char" },
			{ "System.Int16", "short" }, { "System.UInt16", "ushort" }, { "System.Int32", "int" }, { "System.UInt32", "uint" },
			{ "System.Int64", "long" }, { "System.UInt64", "ulong" }, { "System.Single", "float" }, { "System.Double", "double" },
			{ "System.Decimal", "decimal" }, { "System.String", "string" }, { "System.Object", "object" }, { "System.Void", "void" }
		};
		static readonly HashSet<string> _Keywords = new HashSet<string>(GetCSharpKeywords());
		static IEnumerable<string> GetCSharpKeywords() {
			foreach (Microsoft.CodeAnalysis.CSharp.SyntaxKind kind in Microsoft.CodeAnalysis.CSharp.SyntaxFacts.GetKeywordKinds())
				yield return Microsoft.CodeAnalysis.CSharp.SyntaxFacts.GetText(kind);
		}
		/// <summary>Basic's keywords, in any case.</summary>
		static readonly HashSet<string> _BasicKeywords = new HashSet<string>(GetBasicKeywords(), StringComparer.OrdinalIgnoreCase);
		static IEnumerable<string> GetBasicKeywords() {
			foreach (Microsoft.CodeAnalysis.VisualBasic.SyntaxKind kind in Microsoft.CodeAnalysis.VisualBasic.SyntaxFacts.GetKeywordKinds())
				yield return Microsoft.CodeAnalysis.VisualBasic.SyntaxFacts.GetText(kind);
		}

		public string Language { get; set; } = CSharp;

		public string GetLanguageID(string extensionOrLanguageName) {
			switch ((extensionOrLanguageName ?? string.Empty).TrimStart('.').ToLowerInvariant()) {
				case "cs": case "c#": case "csharp": return CSharp;
				case "vb": case "basic": case "vb.net": case "visualbasic": return Basic;
				case "js": case "javascript": case "jscript": return JavaScript;
				case "css": return "CSS";
				case "htm": case "html": case "aspx": case "ascx": case "master": return "HTML";
				case "xaml": return "XAML";
				case "xml": case "xsd": case "resx": case "wsdl": case "config": return "XML";
			}
			return string.Empty;
		}
		public string GetLanguageID(IElement element) {
			ISourceFile file = element == null ? null : element.FirstFile;
			return file == null ? Language : GetLanguageID(Path.GetExtension(file.FilePath));
		}
		public bool IsJavaScriptLanguage(string language) { return language == JavaScript; }
		/// <summary>Of the active language.</summary>
		public bool IsCaseSensitive { get { return Language != Basic; } }
		public bool IsCPlusPlus { get { return Language == "C/C++"; } }
		public bool IsNativeCPlusPlus { get { return false; } }
		public ElementBuilder GetActiveElementBuilder() { return new ElementBuilder(); }
		/// <summary>The text as a line comment of the language.</summary>
		public string GetComment(string text, string language) {
			return (language == Basic ? "' " : "// ") + text;
		}
		public string TypeAccessOperator { get { return "."; } }
		/// <summary>The full name of a C# keyword type (int → System.Int32); other names as they are.</summary>
		public static string GetFullTypeName(string name) {
			foreach (KeyValuePair<string, string> pair in _SimpleTypeNames)
				if (pair.Value == name)
					return pair.Key;
			return name;
		}
		public string GetSimpleTypeName(string fullTypeName) {
			string result;
			if (fullTypeName != null && _SimpleTypeNames.TryGetValue(fullTypeName, out result))
				return result;
			return fullTypeName;
		}
		public bool IsBuiltInType(string fullTypeName) {
			return fullTypeName != null && (_SimpleTypeNames.ContainsKey(fullTypeName) || _SimpleTypeNames.ContainsValue(fullTypeName));
		}
		/// <summary>A keyword of the active language.</summary>
		public bool IsKeyword(string name) { return name != null && (Language == Basic ? _BasicKeywords : _Keywords).Contains(name); }
		public bool IsTrailingIdentifierChar(char c) { return char.IsLetterOrDigit(c) || c == '_'; }
		/// <summary>The file extensions of the language, separated by ';'.</summary>
		public string GetSupportedFileExtensions(string language) {
			switch (language) {
				case CSharp: return ".cs";
				case Basic: return ".vb";
				case JavaScript: return ".js";
			}
			return string.Empty;
		}
		/// <summary>Parses an expression and moves its ranges to start at line, offset.</summary>
		public Expression ParseExpression(string code, int line, int offset, string language) {
			Expression result = CSharpTreeBuilder.ParseExpression(code);
			ShiftRanges(result, line - 1, offset - 1);
			return result;
		}
		public Expression ParseTypeReferenceExpression(string code, int line, int offset, string language) {
			Expression result = CSharpTreeBuilder.ParseType(code);
			ShiftRanges(result, line - 1, offset - 1);
			return result;
		}
		/// <summary>Moves the ranges of element and of all below it: lines down by lines, and the first line's offsets right by offset.</summary>
		internal static void ShiftRanges(LanguageElement element, int lines, int offset) {
			if (element == null) return;
			Shift(element, lines, offset);
			foreach (LanguageElement child in element.AllDescendants())
				Shift(child, lines, offset);
		}
		static void Shift(LanguageElement element, int lines, int offset) {
			SourceRange range = element.Range, name = element.NameRange;
			element.SetRange(Shift(range, lines, offset));
			if (name != range)
				element.SetNameRange(Shift(name, lines, offset));
		}
		static SourceRange Shift(SourceRange range, int lines, int offset) {
			return new SourceRange(range.Start.Line + lines, range.Start.Line == 1 ? range.Start.Offset + offset : range.Start.Offset,
				range.End.Line + lines, range.End.Line == 1 ? range.End.Offset + offset : range.End.Offset);
		}
		public string GenerateElement(LanguageElement element) { return GenerateElement(element, Language); }
		public string GenerateElement(LanguageElement element, string language) {
			return new CodeGen(language == Basic).Generate(element);
		}
		public string GenerateElement(IEnumerable<LanguageElement> elements) {
			CodeGen generator = new CodeGen(Language == Basic);
			System.Text.StringBuilder result = new System.Text.StringBuilder();
			foreach (LanguageElement element in elements)
				result.Append(generator.Generate(element));
			return result.ToString();
		}
		public string GenerateExpressionCode(Expression expression) { return new CodeGen(Language == Basic).Generate(expression); }
		public ParserBase GetParserFromFileExt(string extension) {
			switch (GetLanguageID(extension)) {
				case CSharp: return new CSharp30Parser();
				case Basic: return new VB10Parser();
			}
			return null;
		}
	}
}
