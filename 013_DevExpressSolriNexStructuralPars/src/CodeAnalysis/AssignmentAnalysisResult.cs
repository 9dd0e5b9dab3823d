namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
    /// <summary>
    /// The result of assignment analysis for a single variable.
    /// </summary>
    public enum AssignmentAnalysisResult {
        NotReferencedAndNotAssigned, // result of -= for referenced and assigned value
        ReferencedOnly,
        AssignedOnly,
        FirstUseIsAssignment,
        FirstUseIsReference,
        ReferencedBeforeAssigned,
        AssignedBeforeReferenced,
        PossiblyAssigned, // Used when getting into unpredictable situation (eg. methods or other CFG's internally invoked)
        CanNotBeDetermined // result of variable being undefined or cross-functional
    }
}
