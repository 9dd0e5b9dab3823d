using System;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    /// <summary>
    /// Comparison outcomes; the values are sequential rather than single bits, so PartialMatch |
    /// CompletelyDifferent equals DifferentReferenceNames (3).
    /// </summary>
    [Flags]
    public enum MatchResult {
        /// <summary>
        /// Zero, so HasFlag(FullMatch) is true for every value.
        /// </summary>
        FullMatch = 0,
        PartialMatch = 1, // Internal use only, not reflected in user interface
        CompletelyDifferent = 2,
        DifferentReferenceNames = 3,
        DifferentPrimitivesUsed = 4,
        DifferentElementTypes = 5,
        DifferentElementsCount = 6,
        DifferentMemberOverloads = 7
    }
}
