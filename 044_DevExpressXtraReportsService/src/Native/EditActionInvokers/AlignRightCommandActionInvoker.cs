/*
 * Moves each listed control so its right edge meets the primary control's right edge. For example,
 * a primary at X 10 with width 50 ends at 60, so a control 20 wide gets X 40.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignRightCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			var x = primaryControl.LocationF.X + primaryControl.SizeF.Width;
			foreach(XRControl control in controls)
				control.LocationF = new PointF(x - control.SizeF.Width, control.LocationF.Y);
		}
	}
}
