/*
 * Parameterless delegate that produces vector data when invoked.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public delegate IDuplicateCodeVectorData DuplicateCodeVectorDataFunction();
}
