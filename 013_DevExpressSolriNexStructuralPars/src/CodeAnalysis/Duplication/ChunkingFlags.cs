/*
 * Flags enum whose only member, Method, is zero, so HasFlag(Method) is always true.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	[Flags]
	public enum ChunkingFlags {
		Method = 0
	}
}
