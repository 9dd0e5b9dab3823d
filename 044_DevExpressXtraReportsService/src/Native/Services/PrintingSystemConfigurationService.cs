/*
 * Configures printing systems for the report service. For document building it replaces the URL
 * resolver. For the remote designer it replaces the binding export helper and the shape and line
 * export services that the edit action invokers and client exports depend on.
 * ReportDesignerDataContextService gives the designer a data context that never fills lists.
 */
using DevExpress.Data.Browsing;
using DevExpress.Xpf.Printing.Native;
using DevExpress.Xpf.Printing.Service;
using DevExpress.Xpf.Printing.Service.Native;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.Data;
using DevExpress.XtraReports.Extensions;
using DevExpress.XtraReports.Native.Data;
using DevExpress.XtraReports.UI;
using DevExpress.Utils;

namespace DevExpress.XtraReports.Service.Native.Services {
    public class PrintingSystemConfigurationService : IPrintingSystemConfigurationService {
        readonly IDataSourceFieldListService dataSourceFieldListService;

        public PrintingSystemConfigurationService(IDataSourceFieldListService dataSourceFieldListService) {
            Guard.ArgumentNotNull(dataSourceFieldListService, "dataSourceFieldListService");
            this.dataSourceFieldListService = dataSourceFieldListService;
        }

        public void EnableDocumentBuildImageUrlResolving(PrintingSystemBase printingSystem) {
            // Replaces any existing UrlResolver, so image URLs in built documents are resolved by
            // XRServiceUrlResolver.
            printingSystem.ReplaceService<UrlResolver>(new XRServiceUrlResolver());
        }

        public void AssignRemoteDesignerServices(PrintingSystemBase printingSystem) {
            // The binding helper shares this service's field list service, so exported bindings
            // and ApplyBinding resolve the same data source keys.
            printingSystem.ReplaceService<IClientBindingExportHelper>(new ReportClientBindingExportHelper(dataSourceFieldListService));
            printingSystem.ReplaceService<IClientXRShapeExportService>(new ClientXRShapeExportService());
            printingSystem.ReplaceService<IClientXRLineExportService>(new ClientXRLineExportService());
        }
    }

    public class ReportDesignerDataContextService : XRDataContextServiceBase {
        /// <summary>
        /// Always true. The value is passed to XRDataContextBase, so the designer context does not
        /// fill lists.
        /// </summary>
        protected override bool SuppressListFilling {
            get { return true; }
        }

        public ReportDesignerDataContextService(XtraReport report)
            : base(report) {
        }

        protected override DataContext CreateDataContextInternal(DevExpress.Data.Browsing.DataContextOptions options) {
            // Calculated fields are included only when the options ask for them. Otherwise null is
            // passed.
            var calculatedFields = options.UseCalculatedFields ? CalculatedFields : null;
            return new XRDataContextBase(calculatedFields, SuppressListFilling);
        }
    }
}
