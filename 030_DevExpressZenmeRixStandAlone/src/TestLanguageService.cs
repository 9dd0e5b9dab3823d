/*
 * Adapts a language service for standalone use: it holds an active language, a version value and a
 * wrapped ILanguageService, and answers language questions from those. Most queries take a
 * language name or fall back to the active language. They then ask GetLanguageExtension for a
 * per-language parser extension. This class returns none, so the built-in answer or the wrapped
 * service is used. Parsers, code generators and element builders are created fresh on each call
 * from fixed language lists, and unknown parser languages go to the wrapped service. Changing
 * ActiveLanguageID changes the result of every overload that takes no language argument.
 */
namespace DevExpress.ZenmeRix.StandAlone {
 using System;
 using System.IO;
 using System.Text;
 using System.Collections;
 using System.Collections.Specialized;
 using EnvDTE;
 using DevExpress.SolriNex.StructuralParser;
 using System.CodeDom.Compiler;
 using System.Collections.Generic;
 using DevExpress.SolriNex.Core;
 using DevExpress.SolriNex.StructuralParser.CSharp;
 using DevExpress.SolriNex.StructuralParser.VB;
 using Expression = DevExpress.SolriNex.StructuralParser.Expression;
 using DevExpress.SolriNex.Text;
 using Language = DevExpress.SolriNex.Core.Language;

	//==============================================================================
	//Test interface
	public class TestLanguageService : ILanguageService {
		/// <summary>
		/// FindCodeGenerator, GetLanguageID(string) and IsHtmlLanguage all use this one string, so
		/// they agree on the HTML language name.
		/// </summary>
		private const string STR_HTML = "HTML";
		/// <summary>
		/// Read by LoadBraceSettings, by the Basic parser setup in FindParserFromLanguageID, and by
		/// the partial-class and array-initializer support checks.
		/// </summary>
		VisualStudioVersion _Version;

		/// <summary>
		/// Language used by every overload that has no language argument; it can be read and
		/// replaced through ActiveLanguageID.
		/// </summary>
		LanguageID _Active;
		/// <summary>
		/// Wrapped service that handles parsing by file name, identifier characters, name checks,
		/// keyword checks with no extension, and parser lookups not covered here; only
		/// IsDefaultPrimitiveValue checks it for null before use.
		/// </summary>
		ILanguageService _Language;

		/// <summary>
		/// A null or empty id is replaced by the active language's name before conversion, so
		/// callers can pass null or "" to mean the active language.
		/// </summary>
		LanguageParserBase GetLanguageExtension(string languageID) {
			if (String.IsNullOrEmpty(languageID))
				languageID = Language.ToString(ActiveLanguageID);

			LanguageID LanguageID = Language.FromString(languageID);
			return GetLanguageExtension(LanguageID);
		}
		/// <summary>
		/// The base version returns null, so every caller here takes its fallback branch; a
		/// subclass overrides this to supply a per-language extension.
		/// </summary>
		protected virtual LanguageParserBase GetLanguageExtension(LanguageID languageID) {
			return null;
		}
		/// <summary>
		/// Builds a new table on each call, so a caller can change its copy without affecting later
		/// calls. Each key is a full type name and its value is a comma-separated list of the types
		/// it widens to, including itself and System.Object. For example, System.Int32 maps to
		/// Int32, Int64, Single, Double, Decimal and Object.
		/// </summary>
		Hashtable GetDefaultTypeWideningConversionTable() {
			Hashtable DefaultTable = new Hashtable();
			DefaultTable.Add("System.Object", "System.Object");
			DefaultTable.Add("System.DateTime", "System.DateTime, System.Object");
			DefaultTable.Add("System.Char", "System.Char, System.String, System.Object");
			DefaultTable.Add("System.String", "System.String, System.Object");
			DefaultTable.Add("System.Boolean", "System.Boolean, System.Object");
			DefaultTable.Add("System.Byte", "System.Byte, System.UInt16, System.Int16, System.UInt32, System.Int32, System.UInt64, System.Int64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.SByte", "System.SByte, System.Int16, System.Int32, System.Int64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.Int16", "System.Int16, System.Int32, System.Int64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.UInt16", "System.UInt16, System.UInt32, System.Int32, System.UInt64, System.Int64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.Int32", "System.Int32, System.Int64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.UInt32", "System.UInt32, System.Int64, System.UInt64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.Int64", "System.Int64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.UInt64", "System.UInt64, System.Single, System.Double, System.Decimal, System.Object");
			DefaultTable.Add("System.Decimal", "System.Decimal, System.Single, System.Double, System.Object");
			DefaultTable.Add("System.Single", "System.Single, System.Double, System.Object");
			DefaultTable.Add("System.Double", "System.Double, System.Object");
			return DefaultTable;
		}
		/// <summary>
		/// Hook for a language-specific widening table; returning null makes the public getters
		/// keep the default table.
		/// </summary>
		protected virtual Hashtable GetLanguageBuiltInTypeWideningConversionTable(LanguageParserBase extension) {
			return null;
		}
		/// <summary>
		/// Same contract for the narrowing table: null means the default table is returned.
		/// </summary>
		protected virtual Hashtable GetLanguageBuiltInTypeNarrowingConversionTable(LanguageParserBase extension) {
			return null;
		}

		public BraceSettings LoadBraceSettings() {
			VisualStudioVersion vsVersion = _Version;
			// No DTE object is passed, so the settings depend only on the stored version value.
			BraceSettings newBraceSettings = new BraceSettings(vsVersion, (_DTE)null);
			return newBraceSettings;
		}
		/// <summary>
		/// Chooses between the Basic and C# operator names in GetOverloadableOperatorName; with the
		/// base false, C# names are used.
		/// </summary>
		protected virtual bool IsVisualBasic(LanguageParserBase extension) {
			return false;
		}
		/// <summary>
		/// Hook for the result type of a binary operator; the base answer is Unknown for any pair.
		/// </summary>
		protected virtual PrimitiveType GetBinaryOperatorType(LanguageParserBase extension, PrimitiveType first, PrimitiveType second) {
			return PrimitiveType.Unknown;
		}

		public PrimitiveType GetBinaryOperatorType(PrimitiveType first, PrimitiveType second) {
			// Active is the active language's name, so this goes through the string overload of
			// GetLanguageExtension.
			LanguageParserBase extension = GetLanguageExtension(Active);
			return GetBinaryOperatorType(extension, first, second);
		}
		public PrimitiveType GetBinaryOperatorType(PrimitiveType firstType, PrimitiveType secondType, string languageID) {
			LanguageParserBase extension = GetLanguageExtension(languageID);
			return GetBinaryOperatorType(extension, firstType, secondType);
		}

		public void ReloadProjectDefines(ProjectElement project) {
		}
		public void ReloadProjectOptions(ProjectElement project) {
		}

		public bool SupportsObjectCreationFromMethod() {
			return false;
		}
		public bool SupportsObjectCreationFromMethod(string language) {
			return false;
		}
		public virtual string GenerateElement(LanguageElement element, int i) {
			// Code is generated for the active language, whatever file the element came from.
			return CodeGenHelper.GenerateCode(element, _Active);
		}
		public virtual string GenerateElement(LanguageElement element, string language, int i) {
			return CodeGenHelper.GenerateCode(element, GetLanguageID(language));
		}
		/// <summary>
		/// Names are matched exactly and by case; "Xaml" shares the HTML/XML generator, and any
		/// other name gives null.
		/// </summary>
		protected virtual CodeGen FindCodeGenerator(string language) {
			if (string.Equals(language, "CSharp"))
				return new CSharpCodeGen(CodeGenOptions.Default);
			if (string.Equals(language, "Basic"))
				return new VBCodeGen(CodeGenOptions.Default);
			if (string.Equals(language, STR_HTML) || string.Equals(language, "Xaml")) {
				return new DevExpress.SolriNex.StructuralParser.Xml.HtmlXmlCodeGen(CodeGenOptions.Default);
			}
			return null;
		}
		/// <summary>
		/// A found generator gets a CodeWriter over an in-memory StringBuilder, so its output goes
		/// to that buffer and not to a file; a null generator is returned unchanged.
		/// </summary>
		public CodeGen GetCodeGenerator(string language) {
			CodeGen result = FindCodeGenerator(language);
			if (result != null) {
				StringBuilder sb = new StringBuilder();
				StringWriter writer = new StringWriter(sb);
				CodeWriter code = new CodeWriter(writer, CodeGenOptions.Default, String.Empty);
				result.Code = code;
			}
			return result;
		}

		/// <summary>
		/// The explicit interface member forwards to a virtual method so that subclasses can change
		/// the file-extension lookup.
		/// </summary>
		string ILanguageService.GetLanguageID(string fileExt) {
			return GetLanguageIDInternal(fileExt);
		}
		/// <summary>
		/// Before SolriNex is initialized, this returns an empty string without touching the
		/// wrapped service.
		/// </summary>
		protected virtual string GetLanguageIDInternal(string fileExt) {
			if (!SolriNex.Initialized)
				return String.Empty;
			return _Language.GetLanguageID(fileExt);
		}

		/// <summary>
		/// Names are compared exactly and by case: "HTML" and "InternalHTML" both give Html, and
		/// null or any unlisted name gives None.
		/// </summary>
		public LanguageID GetLanguageID(string language) {
			if (String.Equals(language, "CSharp"))
				return LanguageID.CSharp;
			if (String.Equals(language, "Basic"))
				return LanguageID.Basic;
			if (String.Equals(language, STR_HTML) || String.Equals(language, "InternalHTML"))
				return LanguageID.Html;
			if (String.Equals(language, "F#"))
				return LanguageID.FSharp;
			if (String.Equals(language, "Xaml"))
				return LanguageID.Xaml;
			if (String.Equals(language, "Cpp"))
				return LanguageID.Cpp;
			if (String.Equals(language, "CppMe"))
				return LanguageID.CppMe;
			return LanguageID.None;
		}

		public System.Collections.Hashtable GetBuiltInTypeNarrowingConversionTable() {
			return GetBuiltInTypeNarrowingConversionTable(Language.ToString(_Active));
		}
		/// <summary>
		/// Order of choice: with no extension the default table is returned; a non-null language
		/// table is returned whole, not merged with the default; otherwise the default is returned.
		/// </summary>
		public System.Collections.Hashtable GetBuiltInTypeNarrowingConversionTable(string language) {
			Hashtable Result = GetDefaultTypeWideningConversionTable();
			LanguageParserBase extension = GetLanguageExtension(language);
			if (extension == null)
				return Result;
			Hashtable LanguageTable = GetLanguageBuiltInTypeNarrowingConversionTable(extension);
			if (LanguageTable != null)
				return LanguageTable;

			return Result;
		}
		public System.Collections.Hashtable GetBuiltInTypeWideningConversionTable() {
			return GetBuiltInTypeWideningConversionTable(Language.ToString(_Active));
		}
		/// <summary>
		/// The same three-way choice as the narrowing getter. For example, with no extension
		/// "CSharp" gets the default table, where System.Byte widens to eleven types.
		/// </summary>
		public System.Collections.Hashtable GetBuiltInTypeWideningConversionTable(string language) {
			Hashtable Result = GetDefaultTypeWideningConversionTable();
			LanguageParserBase extension = GetLanguageExtension(language);
			if (extension == null)
				return Result;
			Hashtable LanguageTable = GetLanguageBuiltInTypeWideningConversionTable(extension);
			if (LanguageTable != null)
				return LanguageTable;
			return Result;
		}
		public bool SupportsTypes() {
			return true;
		}
		public bool SupportsTypes(string languageID) {
			return true;
		}

		/// <summary>
		/// The wrapped service is stored as given and is used by many members without a null check.
		/// </summary>
		public TestLanguageService(LanguageID language, VisualStudioVersion version, ILanguageService originalService) {
			_Active = language;
			_Language = originalService;
			_Version = version;
		}
		/// <summary>
		/// The result is a semicolon-separated extension list for the language; Xaml, unknown and
		/// unlisted names give an empty string.
		/// </summary>
		public string GetSupportedFileExtensions(string languageID) {
			LanguageID languageIDEnum = GetLanguageID(languageID);
			if (languageIDEnum == LanguageID.Basic)
				return ".vb";
			else if ((languageIDEnum == LanguageID.Cpp) || (languageIDEnum == LanguageID.CppMe))
				return ".c;.cpp;.h;.hpp";
			else if (languageIDEnum == LanguageID.CSharp)
				return ".cs";
			else if (languageIDEnum == LanguageID.Html)
				return ".html;.aspx; .ascx;.xml";
			else if (languageIDEnum == LanguageID.FSharp)
				return ".fs";
			return string.Empty;
		}
		/// <summary>
		/// Converts the active language to its name and back through GetLanguageID(string), which
		/// only recognises the exact names listed there.
		/// </summary>
		public string SupportedFileExtensions { get { return GetSupportedFileExtensions(Active); } }
		/// <summary>
		/// The setter discards its value, so this always reads false.
		/// </summary>
		public bool SupportsCLRSettings {
			get { return false; }
			set { }
		}
		public LanguageID ActiveLanguageID {
			get { return _Active; }
			set { _Active = value; }
		}
		protected VisualStudioVersion VisualStudioVersion {
			get { return _Version; }
			set { _Version = value; }
		}
		public string MemberAccessOperator {
			// Uses the extension's operator if there is one; otherwise ".".
			get { return GetMemberAccessOperator(ActiveLanguageID); }
		}
		public string TypeAccessOperator {
			get {
				// Only Basic and CSharp give "."; callers must expect null for every other active
				// language.
				if ((ActiveLanguageID == LanguageID.Basic) || (ActiveLanguageID == LanguageID.CSharp))
					return ".";
				else
					return null;
			}
		}
		public string PointerAccessOperator {
			get {
				if ((ActiveLanguageID == LanguageID.Basic) || (ActiveLanguageID == LanguageID.CSharp))
					return ".";
				else
					return null;
			}
		}
		/// <summary>
		/// Name form of the active language, passed by the string-based overloads when no language
		/// is given.
		/// </summary>
		public string Active { get { return Language.ToString(ActiveLanguageID); } }
		/// <summary>
		/// C# and Cpp each get a new builder on every call; every other language, including Basic,
		/// gets null.
		/// </summary>
		protected virtual ElementBuilder GetElementBuilder(LanguageID languageID) {
			if (languageID == LanguageID.CSharp)
				return new ElementBuilder();
			else if (languageID == LanguageID.Cpp)
				return new ElementBuilder();
			else
				return null;
		}

		public ElementBuilder GetActiveElementBuilder() {
			return GetElementBuilder(ActiveLanguageID);
		}
		public ElementBuilder GetElementBuilder(string languageID) {
			return GetElementBuilder(GetLanguageID(languageID));
		}
		/// <summary>
		/// A new provider is created on each call; languages other than C# and Basic get null.
		/// </summary>
		public CodeDomProvider GetActiveCodeDomProvider() {
			if (ActiveLanguageID == LanguageID.CSharp)
				return new Microsoft.CSharp.CSharpCodeProvider();
			else if (ActiveLanguageID == LanguageID.Basic)
				return new Microsoft.VisualBasic.VBCodeProvider();
			else
				return null;
		}
		public LanguageElement Parse(string fileName) {
			return _Language.Parse(fileName);
		}
		public LanguageElement Parse(string fileName, Encoding encoding) {
			return _Language.Parse(fileName);
		}
		public bool IsTrailingIdentifierChar(char testChar) {
			return _Language.IsTrailingIdentifierChar(testChar);
		}
		public bool IsLeadingIdentifierChar(char testChar) {
			return _Language.IsLeadingIdentifierChar(testChar);
		}
		/// <summary>
		/// A null or empty word is never a keyword. With no extension the wrapped service decides;
		/// otherwise the extension's keyword check does.
		/// </summary>
		bool IsKeyword(LanguageParserBase extension, string test) {
			if (String.IsNullOrEmpty(test))
				return false;
			if (extension == null)
				return _Language.IsKeyword(test);
			return extension.CheckKeyword(test);
		}

		public string GetComment(string text) {
			return GetComment(text, Active);
		}
		/// <summary>
		/// Wraps the text in a Comment element of type NoComment and renders it with the
		/// string-based GenerateElement overload for that language.
		/// </summary>
		public string GetComment(string text, string languageID) {
			Comment commentStatement = new Comment();
			commentStatement.Name = text;
			commentStatement.CommentType = CommentType.NoComment;
			return GenerateElement(commentStatement, languageID);
		}
		public bool IsKeyword(string test) {
			return IsKeyword(GetLanguageExtension(Active), test);
		}
		public bool IsKeyword(string test, string languageID) {
			return IsKeyword(GetLanguageExtension(languageID), test);
		}
		public string GetIdentifierFromKeyword(string test) {
			return test;
		}
		public TokenCollection GetTokens(string text) {
			return GetTokens(text, Active);
		}
		/// <summary>
		/// With no extension, a token helper is built for the parser language parsed from the same
		/// string; a new helper is made on each call.
		/// </summary>
		public TokenCollection GetTokens(string text, string languageID) {
			LanguageParserBase extension = GetLanguageExtension(languageID);
			if (extension == null) {
				ParserLanguageID id = ParserLanguage.FromString(languageID);
				ITokenCategoryHelper helper = TokenCategoryHelperFactory.CreateHelper(id);
				return helper.GetTokens(text);
			}
			return extension.GetTokenCollection(text);
		}

		/// <summary>
		/// Same fallback as GetTokens: the extension categorises the token if present, otherwise a
		/// helper for that parser language does.
		/// </summary>
		public string GetTokenCategory(Token token, string languageID) {
			LanguageParserBase extension = GetLanguageExtension(languageID);
			if (extension == null) {
				ParserLanguageID id = ParserLanguage.FromString(languageID);
				ITokenCategoryHelper helper = TokenCategoryHelperFactory.CreateHelper(id);
				return helper.GetTokenCategory(token);
			}
			return extension.GetTokenCategory(token);
		}

		public Expression GetTypeParameterInitializer(string name) {
			// Builds a null literal: a PrimitiveExpression with no value and PrimitiveType.Null.
			PrimitiveExpression result = new PrimitiveExpression(null);
			result.PrimitiveType = PrimitiveType.Null;
			return result;
		}
		/// <summary>
		/// Uses the active language's extension when one exists; otherwise the same null literal as
		/// GetTypeParameterInitializer.
		/// </summary>
		public Expression GetNullReferenceExpression() {
			LanguageParserBase extension = GetLanguageExtension(ActiveLanguageID);
			if (extension != null)
				return extension.GetNullReferenceExpression();
			PrimitiveExpression result = new PrimitiveExpression(null);
			result.PrimitiveType = PrimitiveType.Null;
			return result;
		}
		/// <summary>
		/// Order of checks: a null element, an element with no project, or a project with an empty
		/// language gives the active language's name; a first file whose name ends in ".xaml" gives
		/// Xaml before the project is looked at; otherwise the project's language string is
		/// returned. For example, an element in "Window.xaml" is Xaml even inside a C# project.
		/// </summary>
		public string GetLanguageID(IElement element) {
			if (element == null)
				return Language.ToString(_Active);
			ISourceFile file = element.FirstFile;
			if ((file != null) && (file.Name.EndsWith(".xaml")))
				return Language.ToString(LanguageID.Xaml);

			IProjectElement project = element.Project;
			if (project == null)
				return Language.ToString(_Active);

			string result = project.Language;
			if (String.IsNullOrEmpty(result))
				return Language.ToString(_Active);
			return result;
		}

		/// <summary>
		/// The extension is matched exactly: ".xaml" gets an HTML parser built with true, as in the
		/// Xaml case of FindParserFromLanguageID; ".aspx" and ".ascx" get the default HTML parser;
		/// every other extension goes to the wrapped service.
		/// </summary>
		public ParserBase GetParserFromFileExt(string fileExt) {
			if (fileExt == ".xaml")
				return new DevExpress.SolriNex.StructuralParser.Html.HtmlParser(true);
			else if ((fileExt == ".aspx") || (fileExt == ".ascx"))
				return new DevExpress.SolriNex.StructuralParser.Html.HtmlParser();
			return _Language.GetParserFromFileExt(fileExt);
		}
		public ParserBase CreateParserFromLanguageID(string language) {
			return GetParserFromLanguageID(language);
		}
		/// <summary>
		/// Creates a new parser on each call. The Basic parser gets its version from the stored
		/// version value through ParserServices. Languages not listed give null, which
		/// GetParserFromLanguageID then passes to the wrapped service.
		/// </summary>
		protected virtual ParserBase FindParserFromLanguageID(LanguageID languageID) {
			if (languageID == LanguageID.CSharp)
				return new CSharp30Parser();
			if (languageID == LanguageID.Basic) {
				VB10Parser parser = new VB10Parser();
				parser.VsVersion = ParserServices.GetParserVersion(_Version);
				return parser;
			}
			if (languageID == LanguageID.Html)
				return new DevExpress.SolriNex.StructuralParser.Html.HtmlParser();
			if (languageID == LanguageID.JavaScript)
				return new DevExpress.SolriNex.StructuralParser.JavaScript.JavaScriptParser();
			if (languageID == LanguageID.Xaml)
				return new DevExpress.SolriNex.StructuralParser.Html.HtmlParser(true);
			if (languageID == LanguageID.Xml) {
				return new DevExpress.SolriNex.StructuralParser.Xml.NewXmlParser();
			}
			return null;
		}
		/// <summary>
		/// The local list comes first; for example "Cpp" is not in it, so the wrapped service
		/// chooses that parser.
		/// </summary>
		public ParserBase GetParserFromLanguageID(string language) {
			ParserBase result = FindParserFromLanguageID(Language.FromString(language));
			if (result == null)
				result = _Language.GetParserFromLanguageID(language);
			return result;
		}
		/// <summary>
		/// True only for the four listed version values; any other value gives false.
		/// </summary>
		public bool SupportsPartialClasses() {
			return ((_Version == VisualStudioVersion.Vs80) ||
				  (_Version == VisualStudioVersion.Vs90) ||
				  (_Version == VisualStudioVersion.Vs100) ||
				  (_Version == VisualStudioVersion.Vs110));
		}
		public bool IsExtensionMethod(ISourceTreeResolver resolver, IMethodElement method, string languageID) {
			return IsExtensionMethod(resolver, method);
		}
		public bool IsExtensionMethod(IMethodElement method, string languageID) {
			return IsExtensionMethod(method);
		}
		public bool IsExtensionMethod(IMethodElement method) {
			return IsExtensionMethod(ParserServices.SourceTreeResolver, method);
		}
		/// <summary>
		/// Order of checks: a null method or one with no parameters is not an extension method; a
		/// first parameter of type IExtensionMethodParam is enough. Otherwise the method must be in
		/// an IModuleElement and carry an attribute that resolves to
		/// System.Runtime.CompilerServices.ExtensionAttribute.
		/// </summary>
		public bool IsExtensionMethod(ISourceTreeResolver resolver, IMethodElement method) {
			if (method == null)
				return false;
			if ((method.Parameters == null) || (method.Parameters.Count == 0))
				return false;
			IParameterElement firstParam = method.Parameters[0];
			if (firstParam is IExtensionMethodParam)
				return true;
			if (!(method.ParentType is IModuleElement))
				return false;
			IAttributeElementCollection attributes = method.Attributes;
			if (attributes == null)
				return false;
			// A missing resolver falls back to the shared ParserServices resolver; if that is also
			// null the answer is false.
			if (resolver == null)
				resolver = ParserServices.SourceTreeResolver;
			if (resolver == null)
				return false;
			// Attributes are resolved in order, and the first one that resolves to the full name
			// returns true.
			foreach (IAttributeElement attribute in attributes) {
				IElement foundType = resolver.FindAttributeDeclaration(attribute);
				if ((foundType != null) && (foundType.FullName == "System.Runtime.CompilerServices.ExtensionAttribute"))
					return true;
			}
			return false;
		}
		public void RegisterParsers(ParserBase[] parsers) {
			_Language.RegisterParsers(parsers);
		}
		public string ExtractFirstIdentifier(ref string qualifiedName) {
			// These members return fixed values and do not look at their arguments.
			return null;
		}
		public void IntroduceComments(ParserContext parserContext) {
		}
		public bool IsClassInstanceKeyword(string str) {
			return false;
		}
		public bool IsClassInstanceKeyword(string str, string language) {
			return false;
		}
		public bool IsBaseInstanceKeyword(string str) {
			return false;
		}
		public bool IsBaseInstanceKeyword(string str, string language) {
			return false;
		}
		public SourceRange GetCollapsibleRange(LanguageElement element) {
			// Returns the default SourceRange value for any element.
			return default(SourceRange);
		}
		public bool IdentifiersMatch(string identifier1, string identifier2) {
			return false;
		}
		public string GetEscapedString(string language, string value, bool isVerbatim) {
			return null;
		}
		public bool IsCollapsible(LanguageElement element) {
			return false;
		}
		public virtual string GenerateElement(LanguageElement element) {
			return CodeGenHelper.GenerateCode(element, _Active);
		}
		public virtual string GenerateElement(LanguageElement element, string languageID) {
			// The string-based generation overloads turn the name into a language through
			// Language.FromString; the overloads without a name use the active language.
			return CodeGenHelper.GenerateCode(element, Language.FromString(languageID));
		}
		public virtual string GenerateExpressionCode(Expression element) {
			return CodeGenHelper.GenerateCode(element, _Active);
		}
		public virtual string GenerateExpressionCode(Expression element, string languageID) {
			return CodeGenHelper.GenerateCode(element, Language.FromString(languageID));
		}
		public virtual string GenerateXmlCode(XmlDocComment element) {
			return CodeGenHelper.GenerateCode(element, _Active);
		}
		public virtual string GenerateXmlCode(XmlDocComment element, string languageID) {
			return CodeGenHelper.GenerateCode(element, Language.FromString(languageID));
		}
		/// <summary>
		/// The choice depends on the active language: Basic adds "Microsoft.VisualBasic", and every
		/// other language gives an empty collection.
		/// </summary>
		public StringCollection GetDefaultAssemblyReferences(string language) {
			StringCollection result = new StringCollection();
			if (ActiveLanguageID == LanguageID.Basic)
				result.Add("Microsoft.VisualBasic");
			return result;
		}
		/// <summary>
		/// A new loader is created on each call.
		/// </summary>
		public ProjectElement LoadProject(Project project) {
			ProjectLoaderBase loader = new ProjectLoaderBase();
			return loader.LoadProject(project);
		}
		public ProjectLoaderBase GetProjectLoader(Project project) {
			return new ProjectLoaderBase();
		}
		/// <summary>
		/// A null or empty id means the active language; otherwise the id is converted with
		/// Language.FromString.
		/// </summary>
		private string GetMemberAccessOperator(string languageID) {
			LanguageID t = ActiveLanguageID;
			if (!string.IsNullOrEmpty(languageID))
				t = Language.FromString(languageID);
			return GetMemberAccessOperator(t);
		}
		/// <summary>
		/// Uses the extension's operator when one exists, otherwise "."; this operator is passed to
		/// the wrapped name checks below.
		/// </summary>
		private string GetMemberAccessOperator(LanguageID languageID) {
			LanguageParserBase extension = GetLanguageExtension(languageID);
			if (extension != null)
				return extension.MemberAccessOperator;
			return ".";
		}
		public string CheckSimpleName(string fullName, string operators) {
			return _Language.CheckSimpleName(fullName, operators);
		}
		public string GetSimpleName(string fullName) {
			return GetSimpleName(fullName, ActiveLanguageID.ToString());
		}
		/// <summary>
		/// The wrapped service splits the name with this language's member access operator, which
		/// is "." when there is no extension.
		/// </summary>
		public string GetSimpleName(string fullName, string languageID) {
			return _Language.CheckSimpleName(fullName, GetMemberAccessOperator(languageID));
		}
		public bool CheckQualifiedName(string fullName, string operators) {
			return _Language.CheckQualifiedName(fullName, operators);
		}
		public bool IsQualifiedName(string fullName) {
			return IsQualifiedName(fullName, ActiveLanguageID.ToString());
		}
		/// <summary>
		/// The wrapped service decides, given the same language-dependent operator as
		/// GetSimpleName.
		/// </summary>
		public bool IsQualifiedName(string fullName, string languageID) {
			return (_Language.CheckQualifiedName(fullName, GetMemberAccessOperator(languageID)));
		}
		public Expression GetDefaultValueExpression(PrimitiveExpression expression) {
			// Uses the active language's extension when one exists; otherwise returns an element
			// reference named "Test".
			LanguageParserBase extension = GetLanguageExtension(ActiveLanguageID);
			if (extension != null)
				return extension.GetDefaultValueExpression(expression);
			return new ElementReferenceExpression("Test");
		}
		public Expression GetDefaultValueExpression(PrimitiveExpression expression, string langauge) {
			// Returns an element reference named "Test" whatever the expression and language.
			return new ElementReferenceExpression("Test");
		}
		public string GetSimpleTypeName(string fullName) {
			return GetSimpleTypeName(fullName, ActiveLanguageID.ToString());
		}
		public string GetSimpleTypeName(string fullName, string languageID) {
			// With no extension the name is returned unchanged.
			LanguageParserBase extension = GetLanguageExtension(languageID);
			if (extension != null)
				return extension.GetSimpleTypeName(fullName);
			return fullName;
		}
		public bool SupportsImplicitPointers() {
			// True for Basic and C#; the string overload below instead answers true for everything
			// except C++.
			return ((ActiveLanguageID == LanguageID.Basic) || (ActiveLanguageID == LanguageID.CSharp));
		}
		public bool SupportsRootMembers() {
			// True only when the active language is Cpp or CppMe.
			return ((ActiveLanguageID == LanguageID.Cpp) || (ActiveLanguageID == LanguageID.CppMe));
		}
		public bool SupportsRootMembers(string language) {
			return ((Language.FromString(language) == LanguageID.Cpp) || (Language.FromString(language) == LanguageID.CppMe));
		}
		public bool HasManagedPointers() {
			return false;
		}
		public string GetFullTypeName(string simpleName) {
			return GetFullTypeName(simpleName, ActiveLanguageID.ToString());
		}
		public string GetFullTypeName(string simpleName, string languageID) {
			// Same pattern as GetSimpleTypeName: the extension maps the name, otherwise it is
			// returned unchanged.
			LanguageParserBase extension = GetLanguageExtension(languageID);
			if (extension != null)
				return extension.GetFullTypeName(simpleName);
			return simpleName;
		}
		public bool IsBuiltInType(string typeName) {
			return IsBuiltInType(typeName, ActiveLanguageID.ToString());
		}
		public bool IsBuiltInType(string typeName, string languageID) {
			// The name is shortened with the active-language overload and then checked against the
			// extension for languageID; with no extension nothing counts as built in.
			string simpleName = GetSimpleTypeName(typeName);
			LanguageParserBase extension = GetLanguageExtension(languageID);
			if (extension != null)
				return extension.IsStandardType(simpleName);
			return false;
		}
		public bool IsDefaultPrimitiveValue(ITypeElement typeElement, IExpression expression) {
			// The only member that checks the wrapped service for null before using it.
			if (_Language == null)
				return false;
			return _Language.IsDefaultPrimitiveValue(typeElement, expression);
		}
		public bool IsCaseSensitiveLanguage(string language) {
			// A null or empty name counts as case-sensitive; after conversion, only Basic is
			// case-insensitive and all other languages are case-sensitive.
			if ((language == null) || (language.Length == 0))
				return true;
			LanguageID enumLanguage = Language.FromString(language);
			switch (enumLanguage) {
				case LanguageID.Basic:
					return false;
				case LanguageID.CSharp:
					return true;
				default:
					return true;
			}
		}
		public bool IsLanguageCaseSensitive(IElement node) {
			// A null node or one from a referenced assembly counts as case-sensitive; otherwise
			// the element's language from GetLanguageID(IElement) decides.
			if (node == null)
				return true;
			if (node.InReferencedAssembly)
				return true;
			string language = GetLanguageID(node);
			return IsCaseSensitiveLanguage(language);
		}
		public bool IsCaseSensitive {
			get {
				// True only when the active language is C#; every other active language gives
				// false here.
				if (ActiveLanguageID == LanguageID.CSharp)
					return true;
				return false;
			}
		}
		public bool SupportsRootNamespace(string language) {
			// An empty name means the question is asked about the active language; only Basic
			// supports a root namespace.
			if ((language == null) || (language.Length == 0))
				return ActiveLanguageID == LanguageID.Basic;
			if (Language.FromString(language) == LanguageID.Basic)
				return true;
			return false;
		}
		public Expression GetNullCheck(string valueName) {
			// Builds "valueName is-identical-to null". The null side comes from
			// GetNullReferenceExpression, so it follows the active language's extension.
			ElementReferenceExpression namedValue = new ElementReferenceExpression(valueName);
			Expression nullValue = GetNullReferenceExpression();
			return new RelationalOperation(namedValue, RelationalOperator.IdentityEquality, nullValue);
		}
		public bool SupportsMacroses() {
			return SupportsMacroses(Active);
		}
		public bool SupportsMacroses(string language) {
			// With no extension, macros are not supported.
			LanguageParserBase extension = GetLanguageExtension(language);
			if (extension == null)
				return false;
			return extension.SupportsMacroses;
		}
		public bool SupportsNestedNamespaceSearch() {
			return SupportsNestedNamespaceSearch(ActiveLanguageID.ToString());
		}
		public bool SupportsNestedNamespaceSearch(string language) {
			// An empty name means the active language is checked; only C# turns nested namespace
			// search off, and every other language, including unknown ones, leaves it on.
			if ((language == null) || (language.Length == 0))
				return (ActiveLanguageID != LanguageID.CSharp);
			if (Language.FromString(language) == LanguageID.CSharp)
				return false;
			return true;
		}
		public bool SupportsPrototypesAndImplementations() {
			return SupportsPrototypesAndImplementations(ActiveLanguageID.ToString());
		}
		public bool SupportsPrototypesAndImplementations(string language) {
			// An empty name means the active language is checked; only Cpp and CppMe give true.
			if ((language == null) || (language.Length == 0))
				return ((ActiveLanguageID == LanguageID.Cpp) || (ActiveLanguageID == LanguageID.CppMe));
			if ((Language.FromString(language) == LanguageID.Cpp) || (Language.FromString(language) == LanguageID.CppMe))
				return true;
			return false;
		}
		public bool SupportsAutoImplementedPropertyAccessorVisibility() {
			return ActiveLanguageID == LanguageID.CSharp;
		}
		public bool SupportsParenslessCalls() {
			return SupportsParenslessCalls(ActiveLanguageID.ToString());
		}
		public bool SupportsParenslessCalls(string language) {
			// An empty name means the active language is checked; only Basic allows calls without
			// parentheses.
			if ((language == null) || (language.Length == 0))
				return ActiveLanguageID == LanguageID.Basic;
			if (Language.FromString(language) == LanguageID.Basic)
				return true;
			return false;
		}
		public bool SupportsOutParameters() {
			return SupportsOutParameters(Active);
		}
		public bool SupportsOutParameters(string language) {
			// Only a name that converts to Basic gives false; every other name gives true.
			if (Language.FromString(language) == LanguageID.Basic)
				return false;
			return true;
		}
		public bool CheckBaseMemberVirtualModifier() {
			return CheckBaseMemberVirtualModifier(_Active.ToString());
		}
		public bool CheckBaseMemberVirtualModifier(string language) {
			// A null or empty name means the active language; the answer is false only for Cpp and
			// CppMe.
			LanguageID languageID = ActiveLanguageID;
			if ((language != null) && (language.Length != 0))
				languageID = Language.FromString(language);
			return ((languageID != LanguageID.Cpp) && (languageID != LanguageID.CppMe));
		}
		public bool IsBasicEventExpression(IExpression expression) {
			// True when GetBasicEventName finds a non-empty name before the "Event" suffix.
			return !string.IsNullOrEmpty(GetBasicEventName(expression));
		}
		public string GetBasicEventName(IExpression expression) {
			// The check uses the active language, not the expression's own file. For example,
			// "ClickEvent" gives "Click", while a name of just "Event" gives "" and so does not
			// count as an event.
			if ((expression == null) || (!IsBasic))
				return string.Empty;
			string name = expression.Name;
			if (!name.EndsWith("Event"))
				return string.Empty;
			return name.Remove(name.Length - "Event".Length);
		}
		public Expression ParseExpression(string expression) {
			return ParseExpression(expression, 1, 1);
		}
		public Expression ParseExpression(string expression, int line, int offset) {
			return ParseExpression(expression, line, offset, Active);
		}
		public Expression ParseExpression(string expression, int line, int offset, string language) {
			// A new parser is chosen by GetParserFromLanguageID, and the reader numbers positions
			// from the line and offset given.
			ParserBase parser = GetParserFromLanguageID(language);
			ExpressionParserBase expressionParser = parser.ExpressionParser;
			SourceStringReader reader = new SourceStringReader(expression, line, offset);
			return expressionParser.Parse(reader);
		}

		public Expression ParseTypeReferenceExpression(string expression, int startLine, int startColumn, string languageID) {
			// Same path as ParseExpression, but the parser's type-reference entry point is used.
			ParserBase parser = GetParserFromLanguageID(languageID);
			ExpressionParserBase expressionParser = parser.ExpressionParser;
			SourceStringReader reader = new SourceStringReader(expression, startLine, startColumn);
			return expressionParser.ParseTypeReferenceExpression(reader);
		}
		public string GetLanguageID(DotNetLanguageType type) {
			// Any type other than the three listed gives "CSharp".
			switch (type) {
				case DotNetLanguageType.CSharp: return "CSharp";
				case DotNetLanguageType.Basic: return "Basic";
				case DotNetLanguageType.FSharp: return "F#";
			}
			return "CSharp";
		}
		string GetOverloadableOperatorName(LanguageParserBase extension, OperatorType op, int count) {
			// Basic operator names are used only when IsVisualBasic is true for the extension;
			// every other case, including a null extension, uses C# names.
			if (IsVisualBasic(extension))
				return VBOperatorHelper.GetOperatorName(op, count);
			else
				return CSharpOperatorHelper.GetOperatorName(op, count);
		}

		public string GetOverloadableOperatorName(OperatorType op, int count) {
			return GetOverloadableOperatorName(GetLanguageExtension(Active), op, count);
		}
		public string GetOverloadableOperatorName(OperatorType op, int count, string languageID) {
			return GetOverloadableOperatorName(GetLanguageExtension(languageID), op, count);
		}
		public bool SupportsFileBuildAction(ISourceFile fileNode) {
			return false;
		}
		public bool IsOptionStrictOff(IElement element) {
			// The option checks share one rule. A null element, or one whose language string is
			// not exactly "Basic", gives false. A Basic element whose first file is not a
			// SourceFile counts as having the option off. Otherwise the file's own setting
			// decides.
			if (element == null)
				return false;
			string language = GetLanguageID(element);
			if (language != "Basic")
				return false;
			SourceFile file = element.FirstFile as SourceFile;
			if (file == null)
				return true;
			return (file.OptionStrict == OptionStrict.NonStrictEnabled);
		}
		public bool IsOptionInferOff(IElement element) {
			if (element == null)
				return false;
			string language = GetLanguageID(element);
			if (language != "Basic")
				return false;
			SourceFile file = element.FirstFile as SourceFile;
			if (file == null)
				return true;
			return (file.OptionInfer == OptionInfer.OFF);
		}
		public bool IsOptionExplicitOff(IElement element) {
			if (element == null)
				return false;
			string language = GetLanguageID(element);
			if (language != "Basic")
				return false;
			SourceFile file = element.FirstFile as SourceFile;
			if (file == null)
				return true;
			return (file.OptionExplicit == OptionExplicit.NonStrictEnabled);
		}
		public bool SupportsPopulatingAnArrayWithInitialValues(IElement element) {
			// Both conditions must hold: the active language is Basic and the version is Vs100 or
			// Vs110.
			return (ActiveLanguageID == LanguageID.Basic) &&
				((_Version == VisualStudioVersion.Vs100) || (_Version == VisualStudioVersion.Vs110));
		}
		public bool IsCSharp { get { return ActiveLanguageID == LanguageID.CSharp; } }
		public bool IsBasic { get { return ActiveLanguageID == LanguageID.Basic; } }
		public bool IsCPlusPlus { get { return ((ActiveLanguageID == LanguageID.Cpp) || (ActiveLanguageID == LanguageID.CppMe)); } }
		/// <summary>
		/// Gives the same answer as IsCPlusPlus.
		/// </summary>
		public bool IsNativeCPlusPlus { get { return this.IsCPlusPlus; } }
		public bool IsHTML_XML {
			get {
				return false;
			}
		}
		public bool IsPlainText {
			get {
				return false;
			}
		}
		public bool IsVisualJSharp {
			get {
				return false;
			}
		}
		public bool IsKeywordElement(IElement element) {
			// A null element is never a keyword; otherwise its name is checked in the active
			// language.
			if (element == null)
				return false;
			return IsKeyword(element.Name);
		}
		public bool IsInCSharp(IElement element) {
			// The element's language string goes through the exact-match GetLanguageID(string), so
			// a project language must be exactly "CSharp" to count.
			string language = GetLanguageID(element);
			LanguageID langID = GetLanguageID(language);
			return langID == LanguageID.CSharp;
		}
		public bool IsInVisualBasic(IElement element) {
			string language = GetLanguageID(element);
			LanguageID langID = GetLanguageID(language);
			// Counts both Basic and Basic_90.
			return (langID == LanguageID.Basic) ||
				(langID == LanguageID.Basic_90);
		}
		public bool IsInCPlusPlus(IElement element) {
			string language = GetLanguageID(element);
			LanguageID langID = GetLanguageID(language);
			return (langID == LanguageID.Cpp) || (langID == LanguageID.CppMe);
		}
		public bool SupportsImplicitPointers(string languageID) {
			// Only the C++ languages give false; unknown names give true.
			LanguageID langID = GetLanguageID(languageID);
			if ((langID == LanguageID.Cpp) || (langID == LanguageID.CppMe))
				return false;
			return true;
		}
		public string GetSimpleTypeName(string fullName, string languageID, bool skipLanguageMapping) {
			return GetSimpleTypeName(fullName, languageID);
		}
		public bool SupportsParenslessCalls(string languageID, bool skipLanguageMapping) {
			return SupportsParenslessCalls(languageID);
		}
		public bool SupportsRootMembers(string language, bool skipLanguageMapping) {
			return SupportsRootMembers(language);
		}
		public Hashtable GetBuiltInTypeWideningConversionTable(string languageID, bool skipLanguageMapping) {
			return GetBuiltInTypeWideningConversionTable(languageID);
		}
		public bool SupportsObjectCreationFromMethod(string language, bool skipLanguageMapping) {
			return SupportsObjectCreationFromMethod(language);
		}
		public bool SupportsTypes(string language, bool skipLanguageMapping) {
			return SupportsTypes(language);
		}
		public bool SupportsImplicitImplementationRename() {
			return SupportsImplicitImplementationRename(Active);
		}
		public bool SupportsImplicitImplementationRename(string languageID) {
			// A null or empty id means the active language; only Basic and Basic_90 give false.
			if (String.IsNullOrEmpty(languageID))
				languageID = Language.ToString(ActiveLanguageID);
			LanguageID LanguageID = Language.FromString(languageID);
			return ((LanguageID != LanguageID.Basic) && (LanguageID != LanguageID.Basic_90));
		}
		public string GetFileLanguageID(SourceFile element) {
			// The file is treated as any other element, so a ".xaml" name or its project's
			// language decides.
			return GetLanguageID(element);
		}
		public bool IsJavaScriptLanguage(string languageID) {
			// The language names in these checks are compared exactly and by case.
			return (languageID == "JavaScript");
		}
		public string GetTypeAccessOperator(string languageID) {
			// Gives the same answer as the member access operator: the extension's operator,
			// otherwise ".".
			LanguageParserBase extension = GetLanguageExtension(languageID);
			if (extension != null)
				return extension.MemberAccessOperator;
			return ".";
		}
		public bool IsXAMLLanguage(string languageID) {
			return (languageID == "XAML");
		}
		public bool IsCSharpLanguage(string languageID) {
			return languageID == "CSharp";
		}
		public bool IsBasicLanguage(string languageID) {
			return languageID == "Basic";
		}
		public bool IsHtmlLanguage(string languageID) {
			return languageID == STR_HTML;
		}

		/// <summary>
		/// Tries each ParserLanguageID value in turn. The value is mapped to a LanguageID and its
		/// name is passed to GetParserFromLanguageID, which creates a parser each time. The
		/// Language of each parser that is not null is collected, and duplicates are kept.
		/// </summary>
		public string[] GetSupportedLanguages() {
			List<string> result = new List<string>();
			Array values = Enum.GetValues(typeof(ParserLanguageID));
			foreach (ParserLanguageID item in values) {
				LanguageID language = Language.FromParser(item);
				ParserBase parser = GetParserFromLanguageID(language.ToString());
				if (parser != null)
					result.Add(parser.Language);
			}
			return result.ToArray();
		}
	}
}
