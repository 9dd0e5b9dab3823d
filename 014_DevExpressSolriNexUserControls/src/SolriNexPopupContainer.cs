/*
 * A popup container that turns the Escape key into an EscapePressed event. IsInputKey claims
 * Escape, and ProcessKeyPreview catches its key-down message and raises the event.
 */
namespace DevExpress.SolriNex.UserControls {
	using System;
	using System.Collections.Generic;
	using System.ComponentModel;
	using System.Windows.Forms;
	using DevExpress.ZenmeRix.Controls.XtraEditors;

	[ToolboxItem(false)]
	public class SolriNexPopupContainer : PopupContainerControl {
		public override bool PreProcessMessage(ref Message msg) {
			return base.PreProcessMessage(ref msg);
		}
		
		protected override bool IsInputKey(System.Windows.Forms.Keys keyData) {
			if (keyData == System.Windows.Forms.Keys.Escape)
				return true;
			return base.IsInputKey(keyData);
		}
		
		protected override bool ProcessKeyPreview(ref System.Windows.Forms.Message m) {
			// 0x100 is the Windows key-down message and 27 the Escape key code. Returning false
			// after raising the event reports the key as unhandled, so normal processing
			// continues.
			if (m.Msg == 0x100) {
				if (m.WParam.ToInt32() == 27) {
					OnEscapePressed();
					return false;
				}
			}
			return base.ProcessKeyPreview(ref m);
		}
		
		/// <summary>
		/// Backing delegate for EscapePressed; the event's accessors combine handlers into it and
		/// remove them from it.
		/// </summary>
		private EventHandler EscapePressedEvent;
		
		public void OnEscapePressed() {
			if (EscapePressedEvent != null)
				EscapePressedEvent(this, EventArgs.Empty);
		}
		
		public event EventHandler EscapePressed {
			add { EscapePressedEvent = (EventHandler)Delegate.Combine(EscapePressedEvent, value); }
			remove { EscapePressedEvent = (EventHandler)Delegate.Remove(EscapePressedEvent, value); }
		}
	}
}
