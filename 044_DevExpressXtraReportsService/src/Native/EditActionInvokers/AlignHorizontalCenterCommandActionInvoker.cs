/*
 * Moves each listed control vertically so its middle lines up with the primary control's middle.
 * For example, a primary at Y 0 with height 40 has its middle at 20, so a control 10 high moves to
 * Y 15.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignHorizontalCenterCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			float y = primaryControl.LocationF.Y + primaryControl.SizeF.Height / 2;
			foreach(XRControl control in controls)
				control.LocationF = new PointF(control.LocationF.X, y - control.SizeF.Height / 2);
		}
	}
}
