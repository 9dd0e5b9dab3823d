/*
 * Matches two elements, or two element collections, and returns a duplicate block matching result.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface IDuplicateCodeBlockMatchingStrategy {
		DuplicateCodeBlockMatchingResult Match(IElement first, IElement second);
        DuplicateCodeBlockMatchingResult Match(IElementCollection first, IElementCollection second);
	}
}
