/*
 * Deserializes the page data carried by the action through the injected serialization service. It
 * then copies the paper kind, orientation and margins onto the report. The service must be
 * non-null at construction.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using DevExpress.Utils;
    using DevExpress.XtraPrinting.Native;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;
    using ISerializationService = DevExpress.Xpf.Printing.Service.Native.Services.ISerializationService;

    internal class ChangePageSettingsActionInvoker : EditActionBaseInvoker<XtraReport, ChangePageSettingsAction>
    {
        readonly ISerializationService serializationService;
        public ChangePageSettingsActionInvoker(ISerializationService serializationService) {
            Guard.ArgumentNotNull(serializationService, "serializationService");
            this.serializationService = serializationService;
        }

        protected override void ControlInvoke(XtraReport report, ChangePageSettingsAction editAction) {
            // Only paper kind, landscape and margins are taken from this PageData, so the report's
            // other page settings stay as they are.
            PageData pageData = serializationService.DeserializePageData(editAction.SerializedPageData);
            report.PaperKind = pageData.PaperKind;
            report.Landscape = pageData.Landscape;
            report.Margins = pageData.Margins;
        }
    }
}
