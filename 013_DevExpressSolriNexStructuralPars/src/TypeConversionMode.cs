/*
 * Conversion modes stored in a single byte, with values running from zero to four.
 */
namespace DevExpress.SolriNex.StructuralParser {
	public enum TypeConversionMode : byte {
		ExplicitConversion = 0,
		ImplicitConversion = 1,
		ImplicitAndExplicitConversion = 2,
		ImplicitOrExplicitConversion = 3,
		Widening = 4
	}
}
