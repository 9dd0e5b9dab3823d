/*
 * Sets each listed control's Y to the primary control's Y, which aligns their top edges. Each
 * control's X and size stay unchanged.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignTopCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			var y = primaryControl.LocationF.Y;
			foreach(XRControl control in controls)
				control.LocationF = new PointF(control.LocationF.X, y);
		}
	}
}
