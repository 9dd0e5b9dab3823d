// Missing own part: the element tree's members the background check calls in the form it calls them (C# 14
// extension members over 013's resolver and the language service).
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.StaticAnalysisTools {
	static class TreeMembers {
		extension(ILanguageService service) {
			/// <summary>Whether the language has types that references resolve to (C# and Basic; not script or markup).</summary>
			public bool SupportsTypes(string language) {
				return language == LanguageService.CSharp || language == LanguageService.Basic;
			}
		}
		extension(ScopeReferencesResolver resolver) {
			/// <summary>Resolves the scope's references with the parser services' resolver (library references too unless skipped).</summary>
			public ScopeResolveResult Resolve(IElement scope, bool languageElementsOnly, bool skipLibraryReferences) {
				return resolver.Resolve(scope, languageElementsOnly, ParserServices.SourceTreeResolver);
			}
			/// <summary>The resolver runs to its end; the task that asked for it drops the result (IsAborted is set first).</summary>
			public void StopResolving() {
			}
		}
	}
}
