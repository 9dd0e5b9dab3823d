/*
 * Calls SendToBack on every selected control in list order; the primary control gets no separate
 * treatment.
 */
using System.Collections.Generic;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class SendToBackCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            foreach (XRControl control in controls) {
                control.SendToBack();
            }
        }
    }
}
