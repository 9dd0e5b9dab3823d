/*
 * Moves each listed control up or down so its bottom edge meets the primary control's bottom. For
 * example, with the primary at Y 10 and height 30, a control 5 high gets Y 35.
 */
using DevExpress.XtraReports.UI;
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
	class AlignBottomCommandActionInvoker : ExecuteCommandActionBaseInvoker {
		protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
			float y = primaryControl.LocationF.Y + primaryControl.SizeF.Height;
			foreach(XRControl control in controls)
				control.LocationF = new PointF(control.LocationF.X, y - control.SizeF.Height);
		}
	}
}
