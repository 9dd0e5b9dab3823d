/*
 * Moves each listed control horizontally so its centre lines up with the primary control's centre.
 * For example, a primary at X 0 with width 100 has its centre at 50, so a control 30 wide gets X
 * 35.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignVerticalCenterCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			var x = primaryControl.LocationF.X + primaryControl.SizeF.Width / 2;
			foreach(XRControl control in controls)
				control.LocationF = new PointF(x - control.SizeF.Width / 2, control.LocationF.Y);
		}
	}
}
