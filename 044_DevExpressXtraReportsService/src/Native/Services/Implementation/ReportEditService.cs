/*
 * Serves the remote designer. StartDesign records the chosen markup dialect in the report's
 * extensions and returns the first design surface. Edit applies edit actions and renders the
 * surface again in that dialect, and EndDesign removes the record and the client export services
 * from the report's printing system.
 */
using System.Collections.Generic;
using DevExpress.Utils;
using DevExpress.Xpf.Printing.Native;
using DevExpress.Xpf.Printing.XamlExport;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.Services.Implementation {
    /// <summary>
    /// Applies designer edit actions through their invokers and answers with the design surface
    /// markup of the report as it now stands.
    /// </summary>
    public class ReportEditService : IReportEditService {
        static string CreateMarkup(XtraReport report, string reportName, XamlCompatibility compatibility, CustomizeXamlElementsProperties customizeXamlElementsProperties) {
            // The exporter's callback is wrapped so the caller's customization also receives the
            // report name.
            return XamlPageExporter.ExportDesignSurface(report, compatibility, (control, properties) => customizeXamlElementsProperties(reportName, control, properties));
        }

        public ReportDesignerPage StartDesign(XtraReport report, string reportName, XamlCompatibility compatibility, ReportSessionId reportSessionId, CustomizeXamlElementsProperties customizeXamlElementsProperties) {
            Guard.ArgumentNotNull(report, "report");
            // Saved on the report so that later Edit calls, which receive no compatibility, render
            // in the same dialect.
            report.Extensions["XamlCompatibility"] = compatibility.ToString();
            return new ReportDesignerPage {
                ReportSessionId = reportSessionId,
                Markup = CreateMarkup(report, reportName, compatibility, customizeXamlElementsProperties)
            };
        }

        public string Edit(XtraReport report, string reportName, EditActionBase[] editActions, CustomizeXamlElementsProperties customizeXamlElementsProperties) {
            Guard.ArgumentNotNull(report, "report");
            foreach(EditActionBase editAction in editActions)
                EditActionInvokerFactory.Create(editAction.GetType()).Invoke(report, editAction);
            string compatibility;
            report.Extensions.TryGetValue("XamlCompatibility", out compatibility);
            // Only a stored WPF value gives WPF markup; a missing key or any other value gives
            // Silverlight.
            return CreateMarkup(report, reportName, compatibility == XamlCompatibility.WPF.ToString() ? XamlCompatibility.WPF : XamlCompatibility.Silverlight, customizeXamlElementsProperties);
        }

        /// <summary>
        /// Takes the remote designer services off the report's printing system.
        /// </summary>
        public void EndDesign(XtraReport report) {
            report.Extensions.Remove("XamlCompatibility");
            report.PrintingSystem.RemoveService(typeof(IClientBindingExportHelper));
            report.PrintingSystem.RemoveService(typeof(IClientXRShapeExportService));
            report.PrintingSystem.RemoveService(typeof(IClientXRLineExportService));
        }
    }
}
