/*
 * Kind of statement that breaks flow, with None and CanNotBeDetermined fallbacks.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
    public enum FlowBreakElementType {
        Continue,
        Break,
        Return,
        Throw,
        None,
        CanNotBeDetermined
    }
}
