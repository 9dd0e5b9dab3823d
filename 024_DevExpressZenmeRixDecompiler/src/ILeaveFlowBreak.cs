/*
 * Declares the interface for flow-break elements that carry a settable target label name.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	internal interface ILeaveFlowBreak {
		string Label { get; set; }
	}
}
