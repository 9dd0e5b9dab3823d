// Stand-in for the element tree's language model that a language service works with: the language IDs, a
// language's own support (its parser extension) and the loader of a host project into a project element.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Runtime.CompilerServices;
using Microsoft.CodeAnalysis.CSharp;
using DevExpress.SolriNex.Text;

namespace DevExpress.SolriNex.StructuralParser {
	public enum LanguageID { None, CSharp, Basic, Html, FSharp, Xaml, Cpp, CppMe, JavaScript, Xml, Basic_90 }

	/// <summary>A language's own support: its operators, types, keywords, tokens and the expressions it writes.</summary>
	public abstract class LanguageParserBase {
		public abstract LanguageID LanguageID { get; }
		public virtual string MemberAccessOperator { get { return "."; } }
		public virtual bool SupportsMacroses { get { return false; } }
		public virtual bool IsStandardType(string simpleName) { return false; }
		public virtual string GetSimpleTypeName(string fullTypeName) { return fullTypeName; }
		public virtual string GetFullTypeName(string simpleTypeName) { return simpleTypeName; }
		public abstract bool CheckKeyword(string text);
		public abstract TokenCollection GetTokenCollection(string text);
		public abstract string GetTokenCategory(Token token);
		public virtual Expression GetNullReferenceExpression() {
			PrimitiveExpression result = new PrimitiveExpression(null);
			result.PrimitiveType = PrimitiveType.Null;
			return result;
		}
		public virtual Expression GetDefaultValueExpression(PrimitiveExpression expression) {
			return expression;
		}
	}

	/// <summary>Loads a host project (EnvDTE) into a project element with its files and references.</summary>
	public class ProjectLoaderBase {
		public virtual ProjectElement LoadProject(EnvDTE.Project project) {
			return ProjectElement.LoadProject(project);
		}
	}

	/// <summary>Parses an expression of a parser's language (C# or Basic text read as C# expressions, as the language service does).</summary>
	public class ExpressionParserBase {
		readonly ParserBase _Parser;
		public ExpressionParserBase(ParserBase parser) {
			_Parser = parser;
		}
		public Expression Parse(ISourceReader reader) {
			SourceStringReader stringReader = reader as SourceStringReader;
			int line = stringReader == null ? 1 : stringReader.Line;
			int offset = stringReader == null ? 1 : stringReader.Offset;
			return new LanguageService().ParseExpression(reader.ReadToEnd(), line, offset, _Parser.Language);
		}
		public Expression ParseTypeReferenceExpression(ISourceReader reader) {
			SourceStringReader stringReader = reader as SourceStringReader;
			int line = stringReader == null ? 1 : stringReader.Line;
			int offset = stringReader == null ? 1 : stringReader.Offset;
			return new LanguageService().ParseTypeReferenceExpression(reader.ReadToEnd(), line, offset, _Parser.Language);
		}
	}
	public class CodeGenOptions {
		static readonly CodeGenOptions _Default = new CodeGenOptions();
		public static CodeGenOptions Default { get { return _Default; } }
	}
	/// <summary>Where a code generator writes: a text writer, with the indent each line starts with.</summary>
	public class CodeWriter {
		public CodeWriter(TextWriter writer, CodeGenOptions options, string indent) {
			Writer = writer;
			Options = options;
			Indent = indent;
		}
		public TextWriter Writer { get; private set; }
		public CodeGenOptions Options { get; private set; }
		public string Indent { get; private set; }
	}
	/// <summary>Writes an element as the code of a language.</summary>
	public static class CodeGenHelper {
		public static string GenerateCode(LanguageElement element, LanguageID language) {
			if (element == null)
				return string.Empty;
			return new CodeGen(language == LanguageID.Basic || language == LanguageID.Basic_90).Generate(element);
		}
	}
	public enum CommentType { SingleLine, MultiLine, NoComment }
	public enum OptionStrict { Default, StrictEnabled, NonStrictEnabled }
	public enum OptionExplicit { Default, StrictEnabled, NonStrictEnabled }
	public enum OptionInfer { Default, ON, OFF }

	/// <summary>Members the stand-alone language service calls on the tree's parsers, generators, comments and services.</summary>
	public static class StandAloneMembers {
		static readonly ConditionalWeakTable<CodeGen, CodeWriter> _Writers = new ConditionalWeakTable<CodeGen, CodeWriter>();
		static readonly ConditionalWeakTable<Comment, object> _CommentTypes = new ConditionalWeakTable<Comment, object>();
		static readonly ConditionalWeakTable<ParserBase, object> _VsVersions = new ConditionalWeakTable<ParserBase, object>();
		static readonly List<ParserBase> _Registered = new List<ParserBase>();
		static readonly System.Text.RegularExpressions.Regex _Option = new System.Text.RegularExpressions.Regex(@"^[ \t]*Option[ \t]+(Strict|Infer|Explicit)[ \t]+(On|Off)\b", System.Text.RegularExpressions.RegexOptions.IgnoreCase | System.Text.RegularExpressions.RegexOptions.Multiline);
		/// <summary>A simple name: one identifier (a keyword escaped with @ too).</summary>
		static bool IsSimpleName(string name) {
			if (string.IsNullOrEmpty(name))
				return false;
			return SyntaxFacts.IsValidIdentifier(name[0] == '@' ? name.Substring(1) : name);
		}
		/// <summary>On or Off of the file's Option statement; null where it has none.</summary>
		static bool? ReadOption(SourceFile file, string option) {
			foreach (System.Text.RegularExpressions.Match match in _Option.Matches(file.SourceCode ?? string.Empty))
				if (string.Equals(match.Groups[1].Value, option, StringComparison.OrdinalIgnoreCase))
					return string.Equals(match.Groups[2].Value, "On", StringComparison.OrdinalIgnoreCase);
			return null;
		}
		extension(SourceFile file) {
			/// <summary>The file's Option Strict (Off: NonStrictEnabled); Default without the statement.</summary>
			public OptionStrict OptionStrict {
				get { bool? on = ReadOption(file, "Strict"); return on == null ? OptionStrict.Default : on.Value ? OptionStrict.StrictEnabled : OptionStrict.NonStrictEnabled; }
			}
			public OptionInfer OptionInfer {
				get { bool? on = ReadOption(file, "Infer"); return on == null ? OptionInfer.Default : on.Value ? OptionInfer.ON : OptionInfer.OFF; }
			}
			public OptionExplicit OptionExplicit {
				get { bool? on = ReadOption(file, "Explicit"); return on == null ? OptionExplicit.Default : on.Value ? OptionExplicit.StrictEnabled : OptionExplicit.NonStrictEnabled; }
			}
		}

		extension(ParserBase parser) {
			/// <summary>The language the parser reads, as the language service names it.</summary>
			public string Language {
				get {
					if (parser is CSharp30Parser) return LanguageService.CSharp;
					if (parser is VB10Parser) return LanguageService.Basic;
					if (parser is JavaScript.JavaScriptParser) return LanguageService.JavaScript;
					if (parser is Xml.NewXmlParser) return "XML";
					Html.HtmlParser html = parser as Html.HtmlParser;
					if (html != null) return html.Xml ? "Xaml" : "HTML";
					return string.Empty;
				}
			}
			public ExpressionParserBase ExpressionParser { get { return new ExpressionParserBase(parser); } }
		}
		extension(VB10Parser parser) {
			/// <summary>The version of the language (Visual Basic 8 to 11) the parser reads.</summary>
			public int VsVersion {
				get { object value; return _VsVersions.TryGetValue(parser, out value) ? (int)value : 10; }
				set { _VsVersions.Remove(parser); _VsVersions.Add(parser, value); }
			}
		}
		extension(CodeGen generator) {
			public CodeWriter Code {
				get { CodeWriter writer; return _Writers.TryGetValue(generator, out writer) ? writer : null; }
				set { _Writers.Remove(generator); if (value != null) _Writers.Add(generator, value); }
			}
		}
		extension(Comment comment) {
			public CommentType CommentType {
				get { object value; return _CommentTypes.TryGetValue(comment, out value) ? (CommentType)value : CommentType.SingleLine; }
				set { _CommentTypes.Remove(comment); _CommentTypes.Add(comment, value); }
			}
		}
		extension(ISourceTreeResolver resolver) {
			/// <summary>The type an attribute names (Name or NameAttribute), as the resolver finds it from the attribute.</summary>
			public IElement FindAttributeDeclaration(IAttributeElement attribute) {
				if (attribute == null || string.IsNullOrEmpty(attribute.Name))
					return null;
				string name = attribute.Name;
				IElement result = null;
				if (!name.EndsWith("Attribute", StringComparison.Ordinal))
					result = resolver.ResolveType(attribute, name + "Attribute");
				return result ?? resolver.ResolveType(attribute, name);
			}
		}
		extension(ILanguageService service) {
			/// <summary>Parses a file of the disk by its extension's parser.</summary>
			public LanguageElement Parse(string fileName) {
				if (string.IsNullOrEmpty(fileName) || !File.Exists(fileName))
					return null;
				SourceFile file = new SourceFile(fileName);
				file.Parse(File.ReadAllText(fileName));
				return file;
			}
			public bool IsLeadingIdentifierChar(char c) { return SyntaxFacts.IsIdentifierStartCharacter(c); }
			public ParserBase GetParserFromLanguageID(string language) {
				foreach (ParserBase parser in _Registered)
					if (string.Equals(parser.Language, language, StringComparison.OrdinalIgnoreCase))
						return parser;
				return service.GetParserFromFileExt(service.GetSupportedFileExtensions(language));
			}
			/// <summary>Parsers that GetParserFromLanguageID gives for their languages, before the service's own.</summary>
			public void RegisterParsers(ParserBase[] parsers) {
				if (parsers == null)
					return;
				foreach (ParserBase parser in parsers)
					if (parser != null && !_Registered.Contains(parser))
						_Registered.Insert(0, parser);
			}
			/// <summary>The simple name of a full name: its last part after the member access operator.</summary>
			public string CheckSimpleName(string fullName, string memberAccessOperator) {
				if (string.IsNullOrEmpty(fullName) || string.IsNullOrEmpty(memberAccessOperator))
					return fullName;
				int index = fullName.LastIndexOf(memberAccessOperator, StringComparison.Ordinal);
				return index < 0 ? fullName : fullName.Substring(index + memberAccessOperator.Length);
			}
			/// <summary>A qualified name: simple names joined by the member access operator.</summary>
			public bool CheckQualifiedName(string name, string memberAccessOperator) {
				if (string.IsNullOrEmpty(name) || string.IsNullOrEmpty(memberAccessOperator))
					return false;
				foreach (string part in name.Split(new string[] { memberAccessOperator }, StringSplitOptions.None))
					if (!IsSimpleName(part))
						return false;
				return true;
			}
			/// <summary>The value a field of the primitive's type has before it is set: null, false, 0 or the nul character.</summary>
			public bool IsDefaultPrimitiveValue(ITypeElement type, IExpression initializer) {
				PrimitiveExpression expression = initializer as PrimitiveExpression;
				if (expression == null)
					return false;
				object value = expression.PrimitiveValue;
				if (value == null)
					return true;
				if (value is bool)
					return !(bool)value;
				if (value is char)
					return (char)value == '\0';
				if (value is string)
					return false;
				try {
					return Convert.ToDecimal(value) == 0;
				}
				catch (InvalidCastException) {
					return false;
				}
			}
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser.Html {
	/// <summary>Parses HTML and ASP.NET pages (or, in XML mode, XAML) into the markup tree.</summary>
	public class HtmlParser : ParserBase {
		public HtmlParser() : this(false) { }
		public HtmlParser(bool xml) { Xml = xml; }
		public bool Xml { get; private set; }
		protected override void Build(SourceFile file, string code) { new MarkupTreeBuilder(file, code, Xml).Build(); }
	}
}
namespace DevExpress.SolriNex.StructuralParser.JavaScript {
	public class JavaScriptParser : ParserBase {
		protected override void Build(SourceFile file, string code) { new JavaScriptTreeBuilder(file, code).Build(); }
	}
}
namespace DevExpress.SolriNex.StructuralParser.Xml {
	/// <summary>Parses XML into the markup tree (tags and attributes).</summary>
	public class NewXmlParser : ParserBase {
		protected override void Build(SourceFile file, string code) { new MarkupTreeBuilder(file, code, true).Build(); }
	}
	public class HtmlXmlCodeGen : CodeGen {
		public HtmlXmlCodeGen(CodeGenOptions options) : base(false) { }
	}
}
namespace DevExpress.SolriNex.StructuralParser.CSharp {
	public class CSharpCodeGen : CodeGen {
		public CSharpCodeGen(CodeGenOptions options) : base(false) { }
	}
}
namespace DevExpress.SolriNex.StructuralParser.VB {
	/// <summary>The Basic names of the overloadable operators; with one parameter + and - are the unary ones.</summary>
	public static class VBOperatorHelper {
		public static string GetOperatorName(OperatorType type, int parameterCount) {
			switch (type) {
				case OperatorType.Add: case OperatorType.UnaryPlus: return "+";
				case OperatorType.Subtract: case OperatorType.UnaryNegation: return "-";
				case OperatorType.Multiply: return "*";
				case OperatorType.Divide: return "/";
				case OperatorType.Modulus: return "Mod";
				case OperatorType.BitwiseAnd: return "And";
				case OperatorType.BitwiseOr: return "Or";
				case OperatorType.ExclusiveOr: return "Xor";
				case OperatorType.ShiftLeft: return "<<";
				case OperatorType.ShiftRight: return ">>";
				case OperatorType.Equality: return "=";
				case OperatorType.Inequality: return "<>";
				case OperatorType.LessThan: return "<";
				case OperatorType.GreaterThan: return ">";
				case OperatorType.LessOrEqual: return "<=";
				case OperatorType.GreaterOrEqual: return ">=";
				case OperatorType.LogicalNot: case OperatorType.OnesComplement: return "Not";
				case OperatorType.True: return "IsTrue";
				case OperatorType.False: return "IsFalse";
				case OperatorType.Implicit: return "Widening";
				case OperatorType.Explicit: return "Narrowing";
			}
			return string.Empty;
		}
	}
	public class VBCodeGen : CodeGen {
		public VBCodeGen(CodeGenOptions options) : base(true) { }
	}
}
