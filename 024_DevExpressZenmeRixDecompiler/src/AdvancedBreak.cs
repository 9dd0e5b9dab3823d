/*
 * Extends the parser's break statement with a label name, which ToString appends in parentheses
 * after the base text.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	public class AdvancedBreak : Break {
		string _Label = "";
		public string Label {
			get { return _Label; }
			protected set { _Label = value; }
		}
		public AdvancedBreak(string label) {
			Label = label;
		}
		public override string ToString() {
			return base.ToString() + " (" + Label + ") ";
		}
	}
}
