/*
 * Block levels for duplicate analysis, in steps of ten.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {

	public enum DuplicateCodeAnalysisBlockLevel {
		/// <summary>
		/// The constant expression 10 / 2 evaluates to 5.
		/// </summary>
		Level0 = 10 / 2,
		Level1 = 10,
		Level2 = 20,
		Level3 = 30,
		Level4 = 40,
		Level5 = 50,
		Level6 = 60,
		Level7 = 70,
		Level8 = 80,
		Level9 = 90,
		Level10 = 100,
		/// <summary>
		/// Aliases: Method has the value 40 and Class has the value 100.
		/// </summary>
		Method = Level4,
		Class = Level10,
	}
}
