/*
 * Byte-sized internal flags for local declarations: implicit, return value, or both.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser {
	[Flags]
	internal enum LocalDeclarationFlags : byte {
		None = 0,
		Implicit = 1,
		ReturnValue = 2,
	}
}
