namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System.Collections.Generic;
    using DevExpress.XtraReports.UI;

    /// <summary>
    /// Brings every control in the list to the front in turn, so among siblings the last one in the
    /// list ends up topmost.
    /// </summary>
    internal class BringToFrontCommandActionInvoker : ExecuteCommandActionBaseInvoker {
        protected override void ControlInvoke(XRControl primaryControl, IList<XRControl> controls) {
            foreach(XRControl control in controls) {
                control.BringToFront();
            }
        }
    }
}
