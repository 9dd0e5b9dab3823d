/*
 * Moves each listed control horizontally so its left edge matches the primary control's X. Each
 * control's own Y and size are kept.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignLeftCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			var primaryControlLocation = primaryControl.LocationF;
			foreach(XRControl control in controls)
				control.LocationF = new PointF(primaryControlLocation.X, control.LocationF.Y);
		}
	}
}
