/*
 * Whether member references in consolidated code become lambdas or parameters.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public enum MemberReferencesConsolidation {
		WrapReferencesIntoLambdas,
		PassReferencesAsParameters
	}
}
