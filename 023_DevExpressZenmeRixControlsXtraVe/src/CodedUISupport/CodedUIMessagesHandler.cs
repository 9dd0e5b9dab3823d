/*
 * Answers coded UI control-identification messages and ignores all others; for an identify message
 * the result becomes the vertical-grid family flag combined with a code for the sender's control
 * type.
 */
using System;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows;
using DevExpress.ZenmeRix.Controls.Utils.CodedUISupport;

namespace DevExpress.ZenmeRix.Controls.XtraVerticalGrid.CodedUISupport {
	class CodedUIMessagesHandler {
		public static void ProcessCodedUIMessage(ref Message message, object sender) {
			if(CodedUIUtils.IsIdentifyControlMessage(ref message, sender) == false) return;

			// An unrecognized sender still gets a reply, carrying the unknown code with no family
			// flag.
			int retNumber = (int)DXControlsSupported.DXUnknown;
			// If a sender matches more than one of these types, the first matching test decides
			// the code, so the order of checks matters.
			if(sender is PropertyGridControl) {
				retNumber = (int)DXControlsSupported.ControlFamilyVGRID | (int)VGridControlTypesSupported.PropertyGridControl;
			} else
				if(sender is VGridControl) {
					retNumber = (int)DXControlsSupported.ControlFamilyVGRID | (int)VGridControlTypesSupported.VGridControl;
				} else
					if(sender is DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridCustomizationForm) {
						retNumber = (int)DXControlsSupported.ControlFamilyVGRID | (int)VGridControlTypesSupported.CustomizationForm;
					} else
						if(sender is DevExpress.ZenmeRix.Controls.XtraVerticalGrid.Rows.VGridCustomizationForm.RowsListBox) {
							retNumber = (int)DXControlsSupported.ControlFamilyVGRID | (int)VGridControlTypesSupported.CustomizationFormRowsListBox;
						} else
							if(sender is PropertyDescriptionControl) {
								retNumber = (int)DXControlsSupported.ControlFamilyVGRID | (int)VGridControlTypesSupported.PropertyGridDescriptionControl;
							}

			message.Result = new IntPtr(retNumber);
			}
	}
}
