/*
 * Single method returning a duplicate-code settings instance.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface IDuplicateCodeSettingsProvider {
		IDuplicateCodeSettings GetDuplicateCodeSettings();
	}
}
