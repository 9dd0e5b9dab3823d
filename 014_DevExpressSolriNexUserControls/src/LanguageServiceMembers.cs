// Missing own part: the language service's active language, as the code view asks for it.
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.UserControls {
	static class LanguageServiceMembers {
		extension(ILanguageService service) {
			/// <summary>The language of the active file.</summary>
			public string Active { get { return ParserServices.ActiveLanguage; } }
		}
	}
}
