/*
 * Internal choice of sequential or parallel mode for constructor calculation.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
	internal enum PGConstructorCalculationMode {
		Sequence,
		Parallel
	}
}
