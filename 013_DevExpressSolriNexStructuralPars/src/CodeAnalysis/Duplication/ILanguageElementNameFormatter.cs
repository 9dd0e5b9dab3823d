/*
 * Converts element names between formatted and unformatted text in either direction.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface ILanguageElementNameFormatter {
		string RemoveFormatting(string name);
		string AddFormatting(string name);
	}
}
