/*
 * Moves a control under another parent, found by name, and places it at the action's left and top
 * converted into the report's measurement unit.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System.Drawing;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    internal class ChangeParentActionInvoker : EditActionBaseInvoker<ChangeParentAction> {
        protected override void ControlInvoke(XRControl control, ChangeParentAction editAction) {
            ReportUnit unit = control.RootReport.ReportUnit;
            XRControl parent = FindControl(control, editAction.ParentName);
            // The control is removed from its old parent's Controls before its location is set and
            // the new parent is assigned.
            control.Parent.Controls.Remove(control);
            control.LocationF = ConvertTo(new PointF(editAction.Left, editAction.Top), unit);
            control.Parent = parent;
        }
    }
}
