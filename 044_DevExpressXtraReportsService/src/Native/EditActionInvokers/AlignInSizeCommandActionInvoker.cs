/*
 * Copies the primary control's whole size onto every listed control. SizeF is a struct, so each
 * control receives its own value, and location is untouched.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignInSizeCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			var primaryControlSize = primaryControl.SizeF;
			foreach(XRControl control in controls) {
				control.SizeF = primaryControlSize;
			}
		}
	}
}
