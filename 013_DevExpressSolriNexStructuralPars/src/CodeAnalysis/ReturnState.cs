/*
 * Return status of code: none, possibly returned, or returned.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
	public enum ReturnState {
		None,
		PossiblyReturned,
		Returned
	}
}
