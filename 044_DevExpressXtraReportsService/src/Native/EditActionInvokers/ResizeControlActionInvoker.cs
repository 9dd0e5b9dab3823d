/*
 * Resizes a control from an action's offsets and size changes. Each value is converted to the root
 * report's unit and applied to a copy of the control's current bounds. The resulting rectangle is
 * then passed to ControlBoundsSetter.SetBounds.
 */
using DevExpress.XtraReports.Design;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class ResizeControlActionInvoker : EditActionBaseInvoker<ResizeControlAction> {

        protected override void ControlInvoke(XRControl control, ResizeControlAction editAction) {
            var reportUnit = control.RootReport.ReportUnit;
            var rect = control.BoundsF;
            rect.X += ConvertTo(editAction.OffsetX, reportUnit);
            rect.Y += ConvertTo(editAction.OffsetY, reportUnit);
            rect.Size += ConvertTo(new System.Drawing.SizeF(editAction.WidthChange, editAction.HeightChange), reportUnit);
            ControlBoundsSetter.SetBounds(control, rect, null);
        }
    }
}
