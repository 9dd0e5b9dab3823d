/*
 * Shifts the report's left and right margins by the changes in the action, rescaled from FromDpi
 * to 100 per inch, and clamps each result at zero.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using System;
    using DevExpress.XtraPrinting;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;

    internal class ChangeReportMarginsActionInvoker : EditActionBaseInvoker<XtraReport, ChangeReportMarginsAction> {
        static readonly float ToDpi = 100;

        protected override void ControlInvoke(XtraReport report, ChangeReportMarginsAction editAction) {
            int previousLeftMargin = report.Margins.Left;
            int previousRightMargin = report.Margins.Right;

            // For example, a margin of 50 with a converted change of -80 becomes 0, not -30; the
            // top and bottom margins are not touched.
            report.Margins.Left = Math.Max(0, previousLeftMargin + GraphicsUnitConverter.Convert(editAction.LeftChange, FromDpi, ToDpi));
            report.Margins.Right = Math.Max(0, previousRightMargin + GraphicsUnitConverter.Convert(editAction.RightChange, FromDpi, ToDpi));
        }
    }
}
