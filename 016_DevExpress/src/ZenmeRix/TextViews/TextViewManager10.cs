/*
 * Supplies WPF-based wrappers for shell text views and always reports that no IME composition is
 * active.
 */
using Microsoft.VisualStudio.TextManager.Interop;

using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Wpf.TextViews;

namespace DevExpress.ZenmeRix.TextViews {
	public class TextViewManager10 : TextViewManager {
		public override object CreateTextView(IVsTextView view) {
				return new WpfTextView(view);
		}

		public override bool ImeCompositionActive {
			get { return false; }
		}
	}
}
