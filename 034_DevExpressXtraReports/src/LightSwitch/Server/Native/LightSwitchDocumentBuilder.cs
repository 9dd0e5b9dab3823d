/*
 * Document builder that LSBootstrapper registers with the Factory registration kind. It passes all
 * seven injected services unchanged to DocumentBuilder.
 */
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.Xpf.Printing.Service.Native.Services.Domain;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;
using DevExpress.XtraReports.Service.Native.Services.Domain;
using DevExpress.XtraPrinting.Export;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Service.Common;
using DevExpress.XtraReports.Service.Native.Services.Transient;
namespace DevExpress.XtraReports.LightSwitch.Server.Native {
	internal class LightSwitchDocumentBuilder : DocumentBuilder {
		public LightSwitchDocumentBuilder(IDocumentMediatorFactory documentMediatorFactory, IDocumentBuildFactory documentBuildFactory, IThreadFactoryService threadFactoryService, IDocumentExportService documentExportService, ISerializationService serializationService, IDocumentBuildService documentBuildService, IPagesRequestProcessor pagesRequestProcessor)
			: base(documentMediatorFactory, documentBuildFactory, threadFactoryService, documentExportService, serializationService, documentBuildService, pagesRequestProcessor) {
			// Differs from the base class only in setting ProcessPageRequests to false.
			ProcessPageRequests = false;
		}
	}
}
