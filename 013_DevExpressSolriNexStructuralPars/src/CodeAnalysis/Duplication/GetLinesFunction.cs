/*
 * Delegate returning text for the lines between the given start and end numbers.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public delegate string GetLinesFunction(int startLine, int endLine);
}
