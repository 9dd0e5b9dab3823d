/*
 * Moves a control by the action's X and Y offsets, which are converted to the root report's unit
 * and added to its current location.
 */
using System.Drawing;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    internal class MoveControlActionInvoker : EditActionBaseInvoker<MoveControlAction> {
        protected override void ControlInvoke(XRControl control, MoveControlAction editAction) {
            control.LocationF = control.LocationF + ConvertTo(new SizeF(editAction.OffsetX, editAction.OffsetY), control.RootReport.ReportUnit);
        }
    }
}
