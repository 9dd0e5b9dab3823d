/*
 * Reasons a duplicate-code consolidation cannot be offered, from dependent members and partial
 * matches to parameter limits.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public enum ConsolidationUnavailableReason {
		Unknown,
		DependentMembers,
		PartialMatch,
		ParametersConsolidationFailed,
		ShouldReturn,
		DuplicateBelongsToLargerUnbreakableStructure,
		DuplicateConsistOfSeparateBlocks,
		MaximumParametersExceeded,
		MaximumTypeParametersExceeded,
		CircularReferencesResult
	}
}
