/*
 * Gives every listed control the primary control's width while keeping that control's own height.
 * Location is not changed, so the left edge of each control stays in place.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignInWidthCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			var primaryControlSize = primaryControl.SizeF;
			foreach(XRControl control in controls) {
				control.SizeF = new SizeF(primaryControlSize.Width, control.SizeF.Height);
			}
		}
	}
}
