// What a content provider gives the smart-tag menu items it runs (the core's SubMenuItem): the item selected in it,
// the arguments its Apply handlers get, its context and its preview.
using System;
using System.Drawing;
using DevExpress.Refactor.Core;

namespace DevExpress.SolriNex.Core {
	public abstract partial class ContentProvider {
		SubMenuItem _SelectedSubMenuItem;

		/// <summary>The smart tag whose menu shows this provider's items.</summary>
		public SmartTagProviderBase SmartTagProvider { get; set; }
		/// <summary>True for a provider that previews what it does itself (then the menu shows no big hint).</summary>
		public virtual bool HasOwnPreview { get { return false; } }

		/// <summary>The menu item the user picked for this provider; none when the provider runs on its own.</summary>
		public SubMenuItem GetSelectedSubMenuItem() {
			return _SelectedSubMenuItem;
		}
		public void SetSelectedSubMenuItem(SubMenuItem item) {
			_SelectedSubMenuItem = item;
		}
		protected virtual ApplyContentEventArgs GetApplyEventArgs() {
			return new ApplyContentEventArgs(GetSelectedSubMenuItem());
		}
		/// <summary>The text the menu shows beside the provider's items; a provider that has one overrides this.</summary>
		public virtual string GetContextString() {
			return string.Empty;
		}
		/// <summary>Shows what the provider would change, beside the menu; a provider with a preview overrides these.</summary>
		public virtual void ShowContentPreview(Rectangle menuRect) {
			Rectangle[] previewRectangles;
			HintSurface hintLegend;
			ShowContentPreview(menuRect, out previewRectangles, out hintLegend);
		}
		public virtual void ShowContentPreview(Rectangle menuRect, out Rectangle[] previewRectangles, out HintSurface hintLegend) {
			previewRectangles = new Rectangle[0];
			hintLegend = null;
		}
		public virtual void HideContentPreview(Rectangle menuRect) {
		}
	}

	/// <summary>What a content provider's Apply handlers get: the menu item selected in it.</summary>
	public class ApplyContentEventArgs : EventArgs {
		public ApplyContentEventArgs(SubMenuItem selectedSubMenuItem) {
			SelectedSubMenuItem = selectedSubMenuItem;
		}
		public SubMenuItem SelectedSubMenuItem { get; private set; }
	}
	public delegate void ApplyContentEventHandler(object sender, ApplyContentEventArgs ea);
}
