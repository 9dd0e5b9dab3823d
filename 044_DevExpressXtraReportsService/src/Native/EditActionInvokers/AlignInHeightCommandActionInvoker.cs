/*
 * Gives every listed control the primary control's height while keeping that control's own width.
 * Location is not changed, so the top edge of each control stays where it was.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignInHeightCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			var primaryControlSize = primaryControl.SizeF;
			foreach(XRControl control in controls) {
				control.SizeF = new SizeF(control.SizeF.Width, primaryControlSize.Height);
			}
		}
	}
}
