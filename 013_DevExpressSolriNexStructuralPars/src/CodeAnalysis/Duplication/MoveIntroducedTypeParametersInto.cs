/*
 * Declaration, type or method, that receives newly introduced type parameters.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public enum MoveIntroducedTypeParametersInto {
		TypeDeclaration,
		MethodDeclaration
	}
}
