/*
 * Answers region and collapsed-region queries about lines and source positions by passing each one
 * to the owning view when that view is a WpfTextView; for any other view type, or a null view,
 * every query returns false.
 */
using CR = DevExpress.SolriNex.Core;
using SP = DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Wpf.TextViews {
	public class WpfTextViewLines : CR.TextViewLines {
		internal WpfTextViewLines(CR.TextView view) : base(view) {
		}

		public override bool StartsRegion(int lineNumber) {
			WpfTextView wpfView = TextView as WpfTextView;
			if(wpfView == null) return false;
			return wpfView.StartsRegion(lineNumber);
		}

		public override bool EndsRegion(int lineNumber) {
			WpfTextView wpfView = TextView as WpfTextView;
			if(wpfView == null) return false;
			return wpfView.EndsRegion(lineNumber);
		}

		public override bool InCollapsedRegion(int lineNumber) {
			WpfTextView wpfView = TextView as WpfTextView;
			if(wpfView == null) return false;
			return wpfView.InCollapsedRegion(lineNumber);
		}

		/// <summary>
		/// The checkStart and checkEnd flags go to the view unchanged, so the view alone decides
		/// how they affect the test.
		/// </summary>
		public override bool InCollapsedRegion(SP.SourcePoint pos, bool checkStart, bool checkEnd) {
			WpfTextView wpfView = TextView as WpfTextView;
			if(wpfView == null) return false;
			return wpfView.InCollapsedRegion(pos, checkStart, checkEnd);
		}
	}
}
