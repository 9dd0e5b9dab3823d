/*
 * Whether a type variable is still unfixed or already fixed.
 */
namespace DevExpress.SolriNex.StructuralParser {
	public enum TypeVariableState {
		UnFixed,
		Fixed
	}
}
