/*
 * Search purpose flags; Navigation equals 3, which combines the Renaming and DeclarationChange
 * bits.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser {
	[Flags]
	public enum SearchTarget {
		Renaming = 1,
		DeclarationChange = 2,
		Navigation = DeclarationChange + 1
	}
}
