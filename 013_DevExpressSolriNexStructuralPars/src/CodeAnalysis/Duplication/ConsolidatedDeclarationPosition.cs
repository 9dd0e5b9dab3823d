/*
 * Where a consolidated declaration is placed, relative to existing or new classes and methods.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public enum ConsolidatedDeclarationPosition {
		CurrentClass,
		BaseClass,
		ExistingClass,
		NewHelperClass,
		NewAncestorClass,
		ExistingMethod,
		NewRootClass
	}
}
