/*
 * Provides the clickable button and the check box drawn on the prefilter panel. Each element
 * repaints its owning panel when its state changes, and it turns a transition into the pressed
 * state into an action: the button raises Click, and the check box toggles its check state, which
 * raises Changed.
 */
using System;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo {
	public class PrefilterButton : EditorButtonObjectInfoArgs {
		readonly PivotPrefilterPanelViewInfoBase owner;
		protected PivotPrefilterPanelViewInfoBase Owner { get { return owner; } }
		public PrefilterButton(ButtonPredefines kind, PivotPrefilterPanelViewInfoBase owner)
			: base(new EditorButton(kind), null) {
			this.owner = owner;
		}
		public override DevExpress.ZenmeRix.Controls.Utils.Drawing.ObjectState State {
			get {
				return base.State;
			}
			set {
				// Assigning the current state returns early, so repeated assignments neither
				// repaint nor click again; Click fires once per transition into Pressed.
				if(State == value) return;
				base.State = value;
				Owner.Invalidate();
				if(value == DevExpress.ZenmeRix.Controls.Utils.Drawing.ObjectState.Pressed) DoClick();
			}
		}
		event EventHandler click;
		public event EventHandler Click { add { click += value; } remove { click -= value; } }
		void DoClick() {
			if(click != null) click(this, new EventArgs());
		}
	}
	public class PrefilterCheckBox : CheckObjectInfoArgs {
		readonly PivotPrefilterPanelViewInfoBase owner;
		protected PivotPrefilterPanelViewInfoBase Owner { get { return owner; } }
		public PrefilterCheckBox(PivotPrefilterPanelViewInfoBase owner)
			: base(null) {
			this.owner = owner;
		}
		public override CheckState CheckState {
			get {
				return base.CheckState;
			}
			set {
				// Only an actual change repaints the panel and raises Changed.
				if(CheckState == value) return;
				base.CheckState = value;
				Owner.Invalidate();
				DoChanged();
			}
		}
				
		/// <summary>
		/// These setters write the base values directly and bypass the overridden properties, so
		/// the panel is not invalidated and Changed is not raised.
		/// </summary>
		public void SetCheckState(bool check){ base.CheckState = check ? CheckState.Checked : CheckState.Unchecked; }
		public void SetState(DevExpress.ZenmeRix.Controls.Utils.Drawing.ObjectState state) { base.State = state; }
		public override DevExpress.ZenmeRix.Controls.Utils.Drawing.ObjectState State {
			get {
				return base.State;
			}
			set {
				if(State == value) return;
				base.State = value;
				Owner.Invalidate();
				// Pressing toggles through the CheckState property, which raises Changed:
				// Unchecked becomes Checked, Checked becomes Unchecked, and Indeterminate becomes
				// Checked because it is not Checked.
				if(value == DevExpress.ZenmeRix.Controls.Utils.Drawing.ObjectState.Pressed) CheckState =
					 (CheckState == CheckState.Checked ? CheckState.Unchecked : CheckState.Checked);
			}
		}
		event EventHandler changed;
		public event EventHandler Changed { add { changed += value; } remove { changed -= value; } }
		void DoChanged() {
			if(changed != null) changed(this, new EventArgs());
		}
	}
}
