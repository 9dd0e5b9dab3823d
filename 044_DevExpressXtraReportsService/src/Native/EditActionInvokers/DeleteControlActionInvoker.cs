/*
 * Deletes the control that an edit action targets by passing it to ControlDisposer, and skips it
 * when it is null or already disposed.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using DevExpress.XtraReports.Design;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    internal class DeleteControlActionInvoker : EditActionBaseInvoker {
        protected override void ControlInvoke(XRControl control, EditActionBase editAction) {
            if(control != null && !control.IsDisposed) {
                ControlDisposer.ProcessControl(control);
            }
        }
    }
}
