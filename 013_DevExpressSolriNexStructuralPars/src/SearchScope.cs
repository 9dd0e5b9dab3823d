/*
 * Search scope: only this declaration, or all partial classes.
 */
namespace DevExpress.SolriNex.StructuralParser {
	public enum SearchScope {
		ThisDeclaration,
		AllPartialClasses
	}
}
