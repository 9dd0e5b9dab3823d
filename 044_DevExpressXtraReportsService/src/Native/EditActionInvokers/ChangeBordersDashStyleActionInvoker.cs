/*
 * Sets the control's border dash style from the action. It first clears
 * StylePriority.UseBorderDashStyle, so the control's own dash style is used instead of one coming
 * from a style.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    /// <summary>
    /// Invokes the ChangeBordersDashStyleAction.
    /// </summary>
    public class ChangeBordersDashStyleActionInvoker : EditActionBaseInvoker<ChangeBordersDashStyleAction> {
        protected override void ControlInvoke(XRControl control, ChangeBordersDashStyleAction editAction) {
            control.StylePriority.UseBorderDashStyle = false;
            control.BorderDashStyle = editAction.BorderDashStyle;
        }
    }
}
