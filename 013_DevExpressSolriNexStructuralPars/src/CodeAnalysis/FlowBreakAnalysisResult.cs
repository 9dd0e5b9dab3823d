/*
 * Whether flow was broken, not broken, or could not be determined by analysis.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
    public enum FlowBreakAnalysisResult {
        Breaked,
        NotBreaked,
        CanNotBeDetermined
    }
}
