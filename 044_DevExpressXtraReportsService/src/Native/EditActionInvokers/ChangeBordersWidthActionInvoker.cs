/*
 * Sets the control's border width from the action. It first clears StylePriority.UseBorderWidth,
 * so the control's own width is used instead of one coming from a style.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    /// <summary>
    /// Invokes the ChangeBordersWidthAction.
    /// </summary>
    public class ChangeBordersWidthActionInvoker : EditActionBaseInvoker<ChangeBordersWidthAction> {
        protected override void ControlInvoke(XRControl control, ChangeBordersWidthAction editAction) {
            control.StylePriority.UseBorderWidth = false;
            control.BorderWidth = editAction.BorderWidth;
        }
    }
}
