/*
 * Serves the IReportService contract on top of ExportService by forwarding every operation to an
 * IIntermediateReportService. The designer, wizard, parameter and build-start calls pass this to
 * the intermediate service. Through that reference the intermediate service can call the explicit
 * IDelegateOverridenFunctionalityReportService members, each of which forwards to a protected
 * virtual hook. The hooks default to doing nothing, returning null or returning false, so a
 * subclass overrides only the ones it needs. A static constructor installs the default service
 * container and runs base static setup before any instance exists. XtraReportExtensions adds
 * name-based data source registration on a report, kept in a container the report's PrintingSystem
 * provides.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.ServiceModel;
using System.ServiceModel.Web;
using DevExpress.XtraReports.ServiceModel;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.Service;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraReports.Service.Native;
using DevExpress.XtraReports.Service.Native.DAL;
using DevExpress.XtraReports.Service.Native.Services;
using DevExpress.XtraReports.Service.Native.ServiceContainer;
using DevExpress.XtraReports.UI;
using DevExpress.Data.XtraReports.Services;
using DevExpress.Data.EF;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Service.Native.Extensions;
using DevExpress.XtraReports.Service.Extensions;
using DevExpress.Xpf.Printing.XamlExport;
using DevExpress.Xpf.Printing.ServiceKnownTypeProviders;
using DevExpress.Data.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Native;
using DevExpress.Utils;
using DevExpress.Data.Internal;
using DevExpress.Data.XtraReports.Wizard;
using DevExpress.Data.XtraReports.Wizard.Services;
using DevExpress.Data.XtraReports.DataProviders;

namespace DevExpress.XtraReports.Service {
    /// <summary>
    /// Every public operation is virtual, so a subclass can wrap or replace one call without
    /// touching the intermediate service; the hooks are the narrower way to customize.
    /// </summary>
    public class ReportService : ExportService, IDelegateOverridenFunctionalityReportService, IReportService {
        /// <summary>
        /// Assigned once, in the four-argument constructor, after a null check; every
        /// IReportService operation goes through it.
        /// </summary>
        readonly IIntermediateReportService intermediateService;

        /// <summary>
        /// The explicit interface members keep the hooks off the class's public surface; each one
        /// only forwards to the protected virtual member of the same name.
        /// </summary>
        void IDelegateOverridenFunctionalityReportService.FillCustomProperties(string reportName, XRControl control, IDictionary<string, object> properties) {
            FillCustomProperties(reportName, control, properties);
        }

        /// <summary>
        /// By default no custom properties are added, so the dictionary comes back unchanged.
        /// </summary>
        protected virtual void FillCustomProperties(string reportName, XRControl control, IDictionary<string, object> properties) {
        }

        void IDelegateOverridenFunctionalityReportService.ClearReport(XtraReport report, string reportName) {
            ClearReport(report, reportName);
        }

        /// <summary>
        /// Hook overload of ClearReport; it is told apart from the public
        /// ClearReport(ReportSessionId) operation by its parameter types, and by default it does
        /// nothing.
        /// </summary>
        protected virtual void ClearReport(XtraReport report, string reportName) {
        }

        /// <summary>
        /// Passes this, so the design session can reach the hooks for layout loading and data
        /// sources.
        /// </summary>
        public virtual ReportDesignerPage StartDesign(InstanceIdentity identity, XamlCompatibility compatibility) {
            return intermediateService.StartDesign(identity, compatibility, this);
        }

        public virtual void SaveReport(ReportSessionId reportId) {
            intermediateService.SaveReport(reportId, this);
        }

        public virtual string InvokeReportEditing(ReportSessionId reportId, EditActionBase[] editActions) {
            return intermediateService.InvokeReportEditing(reportId, editActions, this);
        }

        /// <summary>
        /// Public service operation; per-report cleanup customization belongs in the protected
        /// ClearReport(XtraReport, string) overload.
        /// </summary>
        public virtual void ClearReport(ReportSessionId reportId) {
            intermediateService.ClearReport(reportId, this);
        }

        /// <summary>
        /// The field-list and data-browsing calls from here to GetListItemProperties do not pass
        /// this to the intermediate service, so no hook of this instance is handed over through
        /// them.
        /// </summary>
        public virtual DataSourceInformation[] GetDataSourcesForFieldList(ReportSessionId reportId) {
            return intermediateService.GetDataSourcesForFieldList(reportId);
        }

        public virtual PropertyDescriptorProxy[] GetItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember) {
            return intermediateService.GetItemPropertiesForFieldList(dataSourceId, dataMember);
        }

        public virtual PropertyDescriptorProxy[] GetListItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember) {
            return intermediateService.GetListItemPropertiesForFieldList(dataSourceId, dataMember);
        }

        public virtual string GetDataSourceDisplayNameForFieldList(DataSourceId dataSourceId, string dataMember) {
            return intermediateService.GetDataSourceDisplayNameForFieldList(dataSourceId, dataMember);
        }

        public virtual IEnumerable<DataSourceInfo> GetDataSources() {
            return intermediateService.GetDataSources();
        }

        public virtual IEnumerable<TableInfo> GetTables(string dataSourceName) {
            return intermediateService.GetTables(dataSourceName);
        }

        public virtual IEnumerable<TableInfo> GetViews(string dataSourceName) {
            return intermediateService.GetViews(dataSourceName);
        }

        public virtual IEnumerable<ColumnInfo> GetColumns(string dataSourceName, TableInfo dataMemberName) {
            return intermediateService.GetColumns(dataSourceName, dataMemberName);
        }

        public virtual string GetDataSourceDisplayName(string dataSourceName, string dataMember) {
            return intermediateService.GetDataSourceDisplayName(dataSourceName, dataMember);
        }

        public virtual PropertyDescriptorProxy[] GetItemProperties(string dataSourceName, string dataMember) {
            return intermediateService.GetItemProperties(dataSourceName, dataMember);
        }

        public virtual PropertyDescriptorProxy[] GetListItemProperties(string dataSourceName, string dataMember) {
            return intermediateService.GetListItemProperties(dataSourceName, dataMember);
        }

        /// <summary>
        /// Passes this, so the intermediate service can use the wizard naming hooks below.
        /// </summary>
        public virtual string AddNewReport(ReportModel model) {
            return intermediateService.AddNewReport(model, this);
        }

        string IDelegateOverridenFunctionalityReportService.CreateNewWizardGeneratedReportName() {
            return CreateNewWizardGeneratedReportName();
        }

        /// <summary>
        /// With no override, null is returned for every request, so this class supplies no wizard
        /// report name.
        /// </summary>
        protected virtual string CreateNewWizardGeneratedReportName() {
            return null;
        }

        bool IDelegateOverridenFunctionalityReportService.IsWizardGeneratedReportName(string reportName) {
            return IsWizardGeneratedReportName(reportName);
        }

        /// <summary>
        /// With no override, no report name counts as wizard generated.
        /// </summary>
        protected virtual bool IsWizardGeneratedReportName(string reportName) {
            return false;
        }

        /// <summary>
        /// Reads DefaultLogger.Current on every access rather than caching it, so a logger replaced
        /// later is picked up.
        /// </summary>
        protected static new ILoggingService Logger { get { return DefaultLogger.Current; } }

        /// <summary>
        /// Runs once before the first instance or static member use. It installs the container
        /// first, because the parameterless constructor reads DefaultContainer.Current and would
        /// otherwise see whatever was there before.
        /// </summary>
        static ReportService() {
            StaticSetContainer();
            StaticInitialize();
        }

        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public static new void StaticSetContainer() {
            Xpf.Printing.Service.Native.ServiceContainer.DefaultContainer.SafeSetContainer(XRBootstrapper.CreateInitializedContainer());
        }

        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public static new void StaticInitialize() {
            ExportService.StaticInitialize();
        }

        /// <summary>
        /// Used when the host creates the service with no arguments; it relies on the static
        /// constructor having set DefaultContainer.Current.
        /// </summary>
        public ReportService()
            : this(Xpf.Printing.Service.Native.ServiceContainer.DefaultContainer.Current) {
        }

        /// <summary>
        /// Resolves all four collaborators from the given provider. If IIntermediateReportService
        /// resolves to null, the next constructor's Guard rejects it.
        /// </summary>
        public ReportService(IServiceProvider serviceProvider)
            : this(serviceProvider.GetService<IIntermediateReportService>(), serviceProvider.GetService<IIntermediateExportService>(), serviceProvider.GetService<IDALService>(), serviceProvider.GetService<ICleanService>()) {
        }

        /// <summary>
        /// The base constructor runs first with the export-side services, then the report-side
        /// service is checked and stored.
        /// </summary>
        public ReportService(IIntermediateReportService intermediateReportService, IIntermediateExportService intermediateExportService, IDALService dalService, ICleanService cleanService)
            : base(intermediateExportService, dalService, cleanService) {
            // A null intermediate service fails construction here instead of on the first
            // forwarded call.
            Guard.ArgumentNotNull(intermediateReportService, "intermediateService");
            this.intermediateService = intermediateReportService;
        }

        /// <summary>
        /// Passes this like StartBuild, so resolving the report for the identity can go through the
        /// overridable hooks.
        /// </summary>
        public virtual ReportParameterContainer GetReportParameters(InstanceIdentity instanceIdentity) {
            return intermediateService.GetReportParameters(instanceIdentity, this);
        }

        public virtual DocumentId StartBuild(InstanceIdentity instanceIdentity, ReportBuildArgs buildArgs) {
            return intermediateService.StartBuild(instanceIdentity, buildArgs, this);
        }

        /// <summary>
        /// From here on, each call passes only a DocumentId or PrintId, never this, so the hooks
        /// are not handed over after a build has started.
        /// </summary>
        public virtual void StopBuild(DocumentId documentId) {
            intermediateService.StopBuild(documentId);
        }

        public virtual BuildStatus GetBuildStatus(DocumentId documentId) {
            return intermediateService.GetBuildStatus(documentId);
        }

        /// <summary>
        /// pageIndex and compatibility go to the intermediate service unchanged; no range check is
        /// made at this level.
        /// </summary>
        public virtual string GetPage(DocumentId documentId, int pageIndex, PageCompatibility compatibility) {
            return intermediateService.GetPage(documentId, pageIndex, compatibility);
        }

        /// <summary>
        /// The array of page indexes is forwarded as is; its order and any duplicates are left to
        /// the intermediate service.
        /// </summary>
        public virtual byte[] GetPages(DocumentId documentId, int[] pageIndexes, PageCompatibility compatibility) {
            return intermediateService.GetPages(documentId, pageIndexes, compatibility);
        }

        public virtual DocumentData GetDocumentData(DocumentId documentId) {
            return intermediateService.GetDocumentData(documentId);
        }

        /// <summary>
        /// The PrintId returned here is what StopPrint, GetPrintStatus and GetPrintDocument take.
        /// </summary>
        public virtual PrintId StartPrint(DocumentId documentId, PageCompatibility compatibility) {
            return intermediateService.StartPrint(documentId, compatibility);
        }

        public virtual void StopPrint(PrintId printId) {
            intermediateService.StopPrint(printId);
        }

        public virtual PrintStatus GetPrintStatus(PrintId printId) {
            return intermediateService.GetPrintStatus(printId);
        }

        public virtual Stream GetPrintDocument(PrintId printId) {
            return intermediateService.GetPrintDocument(printId);
        }

        /// <summary>
        /// Hook forwarders follow; each explicit member calls the protected virtual of the same
        /// name with the same arguments.
        /// </summary>
        void IDelegateOverridenFunctionalityReportService.SaveReportLayout(string reportName, byte[] layoutData) {
            SaveReportLayout(reportName, layoutData);
        }

        /// <summary>
        /// By default layoutData is discarded, so nothing is kept between calls unless a subclass
        /// overrides this.
        /// </summary>
        protected virtual void SaveReportLayout(string reportName, byte[] layoutData) {
        }

        byte[] IDelegateOverridenFunctionalityReportService.LoadReportLayout(string reportName) {
            return LoadReportLayout(reportName);
        }

        /// <summary>
        /// By default null is returned for every report name.
        /// </summary>
        protected virtual byte[] LoadReportLayout(string reportName) {
            return null;
        }

        void IDelegateOverridenFunctionalityReportService.RegisterDataSources(XtraReport report, string reportName) {
            RegisterDataSources(report, reportName);
        }

        /// <summary>
        /// By default no data sources are registered for the report.
        /// </summary>
        protected virtual void RegisterDataSources(XtraReport report, string reportName) {
        }

        void IDelegateOverridenFunctionalityReportService.FillDataSources(XtraReport report, string reportName, bool isDesignActive) {
            FillDataSources(report, reportName, isDesignActive);
        }

        /// <summary>
        /// By default nothing is filled, whatever isDesignActive is.
        /// </summary>
        protected virtual void FillDataSources(XtraReport report, string reportName, bool isDesignActive) {
        }

        XtraReport IDelegateOverridenFunctionalityReportService.CreateReportByName(string reportName) {
            return CreateReportByName(reportName);
        }

        /// <summary>
        /// By default null is returned, so no report is created from a name without an override.
        /// </summary>
        protected virtual XtraReport CreateReportByName(string reportName) {
            return null;
        }

        bool IDelegateOverridenFunctionalityReportService.TryCustomProcessInstanceIdentity(InstanceIdentity identity, out XtraReport result) {
            return TryCustomProcessInstanceIdentity(identity, out result);
        }

        /// <summary>
        /// Try pattern default: result is set to null and false is returned, so this class handles
        /// no identity on its own.
        /// </summary>
        protected virtual bool TryCustomProcessInstanceIdentity(InstanceIdentity identity, out XtraReport result) {
            result = null;
            return false;
        }
    }
    /// <summary>
    /// Lets a report keep data sources under names, in a container looked up from the report's
    /// PrintingSystem.
    /// </summary>
    public static class XtraReportExtensions {
        /// <summary>
        /// Registers component under name; GetDataSourceByName reads through the same container
        /// lookup on the same report.
        /// </summary>
        public static void RegisterDataSourceName(this XtraReport report, string name, object component) {
            GetNamedDataSourceContainer(report).RegisterDataSourceName(name, component);
        }

        public static object GetDataSourceByName(this XtraReport report, string name) {
            return GetNamedDataSourceContainer(report).GetDataSource(name);
        }

        /// <summary>
        /// PrintingSystem is converted implicitly to IServiceProvider, and the container is looked
        /// up again on each call instead of being cached.
        /// </summary>
        static INamedDataSourceContainer GetNamedDataSourceContainer(XtraReport report) {
            IServiceProvider serviceProvider = report.PrintingSystem;
            return serviceProvider.GetService<INamedDataSourceContainer>();
        }
    }
}
