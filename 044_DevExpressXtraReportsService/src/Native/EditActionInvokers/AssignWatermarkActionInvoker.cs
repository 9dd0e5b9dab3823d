/*
 * Turns the serialized watermark in the action into a Watermark through the injected serialization
 * service. It then copies that watermark's settings onto the report's existing watermark. The
 * service must be non-null at construction, and a null deserialization result leaves the report's
 * watermark untouched.
 */
namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    using DevExpress.Utils;
    using DevExpress.XtraPrinting.Drawing;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.XtraReports.UI;
    using ISerializationService = DevExpress.Xpf.Printing.Service.Native.Services.ISerializationService;

    internal class AssignWatermarkActionInvoker : EditActionBaseInvoker<XtraReport, AssignWatermarkAction> {
        readonly ISerializationService serializationService;
        public AssignWatermarkActionInvoker(ISerializationService serializationService) {
            Guard.ArgumentNotNull(serializationService, "serializationService");
            this.serializationService = serializationService;
        }

        protected override void ControlInvoke(XtraReport report, AssignWatermarkAction editAction) {
            Watermark watermark = serializationService.DeserializeWatermark(editAction.Watermark);
            if (watermark != null) {
                // CopyFrom fills the report's own Watermark instance rather than replacing it.
                report.Watermark.CopyFrom(watermark);
            }
        }
    }
}
