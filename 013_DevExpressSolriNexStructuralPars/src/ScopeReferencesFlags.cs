/*
 * Bit flags selecting what scope references resolve: locals, types, directory references.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser {
	[Flags]
	public enum ScopeReferencesFlags {
		None = 0,
		ResolveLocals = 1,
		ResolveTypes = 2,
		ResolveDirectoryReferences = 4
	}
}
