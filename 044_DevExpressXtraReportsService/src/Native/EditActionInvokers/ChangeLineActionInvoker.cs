/*
 * Copies the line settings sent by the client (direction, style, width and color) onto a report
 * line control.
 */
using DevExpress.Utils;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    class ChangeLineActionInvoker : EditActionBaseInvoker<XRLine, ChangeLineAction> {
        protected override void ControlInvoke(XRLine control, ChangeLineAction editAction) {
            var lineSpecifics = editAction.LineSpecifics;
            control.LineDirection = lineSpecifics.LineDirection;
            control.LineStyle = lineSpecifics.LineStyle;
            control.LineWidth = lineSpecifics.LineWidth;
            // The color arrives as a packed ARGB integer and is turned back into a Color.
            control.ForeColor = DXColor.FromArgb(lineSpecifics.ColorARGB);
        }
    }
}
