// Missing own part: the structural parser's service registry that its files call (ParserServices.X).
using System;

namespace DevExpress.SolriNex.StructuralParser {
	public static class ParserServices {
		static ISourceTreeResolver _SourceTreeResolver;
		static ILanguageService _LanguageService;

		/// <summary>The services join the tree stand-in: caches it creates are resolving caches, and every script parsed is indexed by the script scope model.</summary>
		static ParserServices() {
			JavaScriptTreeBuilder.ScriptParsed += (file, script) => {
				ScriptScopeModel.Instance.Clear(file.Name);
				ScriptScopeModel.Instance.RegisterScript(script);
			};
		}

		/// <summary>The Visual Basic language version (8 to 11) of a Visual Studio version's VB parser.</summary>
		public static int GetParserVersion(VisualStudioVersion version) {
			if (version <= VisualStudioVersion.Vs80)
				return 8;
			if (version == VisualStudioVersion.Vs90)
				return 9;
			return version == VisualStudioVersion.Vs100 ? 10 : 11;
		}
		/// <summary>The resolver the tree's elements use; a plain SourceTreeResolver unless one is registered.</summary>
		public static ISourceTreeResolver SourceTreeResolver {
			get {
				if (_SourceTreeResolver == null)
					SourceTreeResolver = new SourceTreeResolver();
				return _SourceTreeResolver;
			}
			set {
				_SourceTreeResolver = value;
				ParserServicesLink.Resolver = value;
			}
		}
		public static ILanguageService LanguageService {
			get {
				if (_LanguageService == null)
					_LanguageService = new LanguageService();
				return _LanguageService;
			}
			set { _LanguageService = value; }
		}
		public static bool HasLanguageService { get { return LanguageService != null; } }
		public static ISourceModelService SourceModelService { get; set; } = new SourceModelService();
		public static bool HasSourceModelService { get { return SourceModelService != null; } }
		public static IStringService StringService { get; set; } = new StringService();
		public static IDocumentServices DocumentServices { get; set; }
		public static bool HasDocumentServices { get { return DocumentServices != null; } }
		/// <summary>The language of the active file (CSharp unless set).</summary>
		public static string ActiveLanguage { get; set; } = StructuralParser.LanguageService.CSharp;
		static string LanguageOf(IElement element) {
			ISourceFile file = element == null ? null : element.FirstFile;
			return file == null ? ActiveLanguage : LanguageService.GetLanguageID(System.IO.Path.GetExtension(file.FilePath));
		}
		/// <summary>Whether the element's file is Visual Basic (the active language when it has none).</summary>
		public static bool IsInVisualBasic(IElement element) { return LanguageOf(element) == StructuralParser.LanguageService.Basic; }
		public static bool IsInJavaScript(IElement element) { return LanguageOf(element) == StructuralParser.LanguageService.JavaScript; }
		public static bool IsCaseSensitiveLanguage(IElement element) { return !IsInVisualBasic(element); }
		/// <summary>C# and Basic, the languages of the code files here, have partial classes.</summary>
		public static bool SupportsPartialClasses() { return true; }
		/// <summary>Whether the element's language declares members apart from their bodies (C++); C#, Basic and script do not.</summary>
		public static bool SupportsPrototypesAndImplementations(IElement element) { return false; }
	}
}
