/*
 * Two event argument classes each hold one reference passed to their constructor and expose it
 * through a read-only property; one carries a document selector item, the other the selector.
 */
using System;
namespace DevExpress.ZenmeRix.Controls.XtraTabbedMdi {
	public class CustomDocumentSelectorItemEventArgs : EventArgs {
		DocumentSelectorItem itemCore;
		public CustomDocumentSelectorItemEventArgs(DocumentSelectorItem item) {
			this.itemCore = item;
		}
		public DocumentSelectorItem Item { get { return itemCore; } }
	}
	public class CustomDocumentSelectorSettingsEventArgs : EventArgs {
		/// <summary>
		/// Assigned only in the constructor, so handlers get this same instance.
		/// </summary>
		DocumentSelector selectorCore;
		public CustomDocumentSelectorSettingsEventArgs(DocumentSelector selector) {
			this.selectorCore = selector;
		}
		public DocumentSelector Selector { get { return this.selectorCore; } }
	}
}
