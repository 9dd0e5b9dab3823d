/*
 * Extends the parser's do loop with a LoopStart label; Clone builds a new AdvancedDo and fills it
 * through CloneDataFrom, which copies base data and then the label.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	class AdvancedDo : Do {
		Label _LoopStart;
		public Label LoopStart {
			get { return _LoopStart; }
			set { _LoopStart = value; }
		}

		public AdvancedDo() 
			: base() {
		}
		public AdvancedDo(Expression condition)
			: base(condition) {
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			if(source == null)
				return;
			base.CloneDataFrom(source, options);
			// A plain Do source has no LoopStart, so only base data is copied and this instance
			// keeps its current LoopStart.
			if(!(source is AdvancedDo))
				return;
			_LoopStart = ((AdvancedDo)source)._LoopStart;
		}
		public override DevExpress.SolriNex.StructuralParser.BaseElement Clone(ElementCloneOptions options) {
			var result = new AdvancedDo();
			result.CloneDataFrom(this, options);
			return result;
		}
	}
}
