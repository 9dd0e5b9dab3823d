/*
 * Which project receives a consolidated declaration: new, current, existing, referenced or
 * unreferenced.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public enum ConsolidatedDeclarationProjectPosition {
		NewProject,
		CurrentProject,
		ExistingProject,
		ReferencedProject,
		UnreferencedProject,
	}
}
