/*
 * Tracks whether the active popup editor's dropdown is open by listening to its Popup and Closed
 * events, and reports that state as PostChangedValue. Subscribe and unsubscribe must be called on
 * the same active editor, because one flag is shared across the provider.
 */
using System;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Container;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors {	
	internal class PopupEditProvider : ButtonEditProvider {
		/// <summary>
		/// The flag is false until the first Popup event and is reset by Closed.
		/// </summary>
		bool popup;
		public PopupEditProvider(RepositoryItemPopupBase item) : base(item) { }
		protected override void SubscribeOthersEvents(PGridEditorContainerHelper containerHelper,
			Rows.RowProperties properties) {
			base.SubscribeOthersEvents(containerHelper, properties);
			PopupBaseEdit edit = containerHelper.ActiveEditor as PopupBaseEdit;
			edit.Closed += new ClosedEventHandler(StopPopup);
			edit.Popup += new EventHandler(StartPopup);
		}
		public override bool PostChangedValue {
			get { return Popup; }
		}
		protected override void UnsubscribeOthersEvents(PGridEditorContainerHelper containerHelper) {
			base.UnsubscribeOthersEvents(containerHelper);
			PopupBaseEdit edit = (PopupBaseEdit)containerHelper.ActiveEditor;
			// Removal works with a new delegate because delegates compare equal by target and
			// method.
			edit.Closed -= new ClosedEventHandler(StopPopup);
			edit.Popup -= new EventHandler(StartPopup);
		}
		bool Popup { get { return popup; } }
		void StopPopup(object sender, ClosedEventArgs e) {
			popup = false;
		}
		void StartPopup(object sender, EventArgs e) {
			popup = true;
		}
	}
}
