/*
 * Defines the property-grid editors: combo box, button and text repository items, each telling the
 * grid its editor kind through IAutoEditor, plus a popup hook that watches window messages. The
 * combo item registers its PGComboBoxEdit editor class with the shared registry the first time the
 * type is used. PGHookPopupController adds a PGHookPopup for each popup as it is shown. That hook
 * then closes the popup on outside mouse clicks or when the application is deactivated, except
 * while there is no active form or the active form is modal.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors.Registrator;
using DevExpress.ZenmeRix.Controls.XtraEditors.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.XtraEditors;
namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Editors {
	internal class PGRepositoryItemComboBox : RepositoryItemImageComboBox, IAutoEditor {
		const string editorName = "PGComboBoxEdit";
		/// <summary>
		/// Runs once per type; the Contains check keeps the name from being added twice when it is
		/// already in the registry.
		/// </summary>
		static PGRepositoryItemComboBox() {
			if(!EditorRegistrationInfo.Default.Editors.Contains(editorName))
				EditorRegistrationInfo.Default.Editors.Add(new EditorClassInfo(editorName, typeof(PGComboBoxEdit),
					typeof(PGRepositoryItemComboBox), typeof(ImageComboBoxEditViewInfo),
					new ButtonEditPainter(), false));
		}
		public PGRepositoryItemComboBox() {
		}
		public override string EditorTypeName { get { return editorName; } }
		public override TextEditStyles TextEditStyle { 
			get { return base.TextEditStyle; }
			// Equal values return early, so no change notifications fire; otherwise the backing
			// field is written, then the style change and the general properties change are raised
			// in that order.
			set {
				if(TextEditStyle == value) return;
				fTextEditStyle = value;
				OnTextEditStyleChanged();
				OnPropertiesChanged();
			}
		}
		/// <summary>
		/// Assign copies the settings onto a new instance of this same class, so a clone keeps the
		/// derived type and its IAutoEditor answer.
		/// </summary>
		public override object Clone() {
			PGRepositoryItemComboBox res = new PGRepositoryItemComboBox();
			res.Assign(this);
			return res;
		}
		#region IAutoEditor Members
		EditorType IAutoEditor.GetEditorType() {
			return EditorType.ComboBox;
		}
		#endregion
	}
	internal class PGComboBoxEdit : ImageComboBoxEdit {
		/// <summary>
		/// Must equal editorName, so that the registry entry and the editor resolve to each other.
		/// </summary>
		public override string EditorTypeName { get { return "PGComboBoxEdit"; } }
	}
	internal class PGRepositoryItemButtonEdit : RepositoryItemButtonEdit, IAutoEditor {
		public override object Clone() {
			PGRepositoryItemButtonEdit res = new PGRepositoryItemButtonEdit();
			res.Assign(this);
			return res;
		}
		#region IAutoEditor Members
		EditorType IAutoEditor.GetEditorType() {
			return EditorType.Button;
		}
		#endregion
	}
	internal class PGRepositoryItemTextEdit : RepositoryItemTextEdit, IAutoEditor {
		public override object Clone() {
			PGRepositoryItemTextEdit res = new PGRepositoryItemTextEdit();
			res.Assign(this);
			return res;
		}
		#region IAutoEditor Members
		EditorType IAutoEditor.GetEditorType() {
			return EditorType.Text;
		}
		#endregion
	}
	internal class PGHookPopup : HookPopup {
		const int WM_ACTIVATEAPP = 0x001C;
		const int WM_ACTIVATE = 0x0006;
		const int WA_INACTIVE = 0;
		const int WM_PARENTNOTIFY = 0x210;
		const int WM_SHOWWINDOW = 0x18;
		const int WM_MOUSEACTIVATE = 0x0021;
		const int WM_NCLBUTTONDOWN = 0x00A1;
		const int WM_NCRBUTTONDOWN = 0x00A4;
		const int WM_NCMBUTTONDOWN = 0x00A7;
		const int WM_LBUTTONDOWN = 0x0201;
		const int WM_RBUTTONDOWN = 0x0204;
		const int WM_MBUTTONDOWN = 0x0207;
		public PGHookPopup(DevExpress.ZenmeRix.Controls.Utils.Win.IPopupControl popup) : base(popup) {
		}
		/// <summary>
		/// Depends only on Form.ActiveForm: true when no form is active or the active form is
		/// modal, and callers then leave the popup open.
		/// </summary>
		bool KeepPopupFromClosing(Control popup) {
			if(Form.ActiveForm == null)
				return true;
			return Form.ActiveForm.Modal;
		}
		/// <summary>
		/// A true result consumes the message; only the mouse-down branches can return true, and
		/// every other message falls through to false.
		/// </summary>
		protected override bool PreFilterMessageCore(int Msg, IntPtr HWnd, IntPtr WParam) {
			int m = Msg;
			switch(m) {
				// WParam is compared against the mouse message codes, and on a match the click is
				// checked against the popup at the cursor position.
				case WM_PARENTNOTIFY:
				switch(((int)WParam)) {
						case WM_LBUTTONDOWN :
						case WM_RBUTTONDOWN :
						case WM_MBUTTONDOWN:
						case WM_NCLBUTTONDOWN:
						case WM_NCRBUTTONDOWN:
						case WM_NCMBUTTONDOWN:
						case WM_MOUSEACTIVATE: 
							return PGCheckMouseDown(GetControl(HWnd), Control.MousePosition);
					}
					break;
				case WM_MOUSEACTIVATE:
				case WM_NCLBUTTONDOWN:
				case WM_NCRBUTTONDOWN:
				case WM_NCMBUTTONDOWN:
				case WM_LBUTTONDOWN:
				case WM_RBUTTONDOWN:
				case WM_MBUTTONDOWN :
					return PGCheckMouseDownOnForm(GetControl(HWnd), Control.MousePosition);
				// Leaving the application (WParam equal to WA_INACTIVE) closes all popups unless a
				// modal or absent active form keeps them.
				case WM_ACTIVATEAPP:
					if(((IntPtr)WParam).ToInt32() == WA_INACTIVE && !KeepPopupFromClosing(this.Popup as Control))
						this.ClosePopups();
					break;
				case  WM_SHOWWINDOW:
					// A zero WParam means the window is being hidden rather than shown.
					if(WParam == IntPtr.Zero && this.PopupEx != null) {
						this.PopupEx.WindowHidden(GetControl(HWnd));
					}
					break;
				case WM_ACTIVATE:
					// A nonzero low word means activation, since WA_INACTIVE is 0.
					if(this.PopupEx != null && (((IntPtr)WParam).ToInt32() & 0xffff) != 0) {
						this.PopupEx.CheckClosePopup(GetControl(HWnd));
					}
					break;
			}
			return false;
		}
		/// <summary>
		/// Ignores the click if the popup or its window is not created and visible, if
		/// KeepPopupFromClosing holds, or if the click lands in the popup itself; otherwise it
		/// closes the popup and consumes the click when AllowMouseClick refuses it.
		/// </summary>
		bool PGCheckMouseDown(Control control, Point mousePosition) {
			Control cControl = this.Popup as Control;
			DevExpress.ZenmeRix.Controls.Utils.Win.IPopupControl popupControl = this.Popup;
			if(popupControl == null || !cControl.Created || !cControl.Visible || popupControl.PopupWindow == null || !popupControl.PopupWindow.Visible) return false;
			if(KeepPopupFromClosing(cControl)) return false;
			if(cControl == control || cControl.Contains(control)) return false;
			if(!popupControl.AllowMouseClick(control, mousePosition)) {
				popupControl.ClosePopup();
				return true;
			}
			return false;
		}
		/// <summary>
		/// Closes the popup and consumes the click when the clicked control contains the popup,
		/// such as its hosting form.
		/// </summary>
		bool PGCheckMouseDownOnForm(Control control, Point mousePosition) {
			Control cControl = this.Popup as Control;
			if(KeepPopupFromClosing(cControl)) return false;
			if(control != null && control.Contains(cControl)) {
				this.Popup.ClosePopup();
				return true;
			}
			return false;
		}
	}
	internal class PGHookPopupController : HookPopupController {
		public PGHookPopupController() {
		}
		public override void PopupShowing(DevExpress.ZenmeRix.Controls.Utils.Win.IPopupControl popup) {
			Popups.Add(new PGHookPopup(popup));
		}
	}	}
