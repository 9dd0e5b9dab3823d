/*
 * Bit flags for initializers; the literal and null options can be combined with |.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
	[Flags]
	public enum InitialzeOptions {
		None = 0,
		UseLiteralInitializer = 1,
		UseNullInitializer = 2
	}
}
