/*
 * Runs a remote report service by handing each request to injected services: designer sessions, a
 * report wizard, document builds, printing and parameter queries. Every request that needs a
 * report goes through CreateReport, which tries three sources in turn. A live designer session
 * under the same identity string is cloned through its XML layout. Failing that, extension
 * resolvers and the functionality object may supply a report. Otherwise the report is created by
 * name and its stored layout is loaded. Where both an extension hook and a functionality method
 * exist, the extensions run first. Designer sessions stay in the session container until
 * ClearReport removes them.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.ServiceModel;
using System.ServiceModel.Activation;

using DevExpress.Data.Browsing;
using DevExpress.Data.Browsing.Design;
using DevExpress.Data.XtraReports.DataProviders;
using DevExpress.Data.XtraReports.Labels;
using DevExpress.Data.XtraReports.ServiceModel.DataContracts;
using DevExpress.Data.XtraReports.Wizard;

using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.Xpf.Printing.XamlExport;

using DevExpress.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraReports.Data;
using DevExpress.XtraReports.Native.Data;
using DevExpress.XtraReports.Parameters;
using DevExpress.XtraReports.Service.Common;
using DevExpress.XtraReports.Service.Extensions;
using DevExpress.XtraReports.Service.Native.Extensions;
using DevExpress.XtraReports.Service.Native.Services.Domain;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.Service.Native.Wizards;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.Serialization;
using DevExpress.XtraReports.UI;
using DevExpress.XtraReports.Wizards;

using DevExpress.Xpf.Printing.Service.Native.Services;

namespace DevExpress.XtraReports.Service.Native.Services {
    public class IntermediateReportService : IIntermediateReportService {
        /// <summary>
        /// Last-resort prefix for wizard report names, giving names of the form prefix plus a new
        /// Guid. IsWizardGeneratedReportName also treats any name that starts with it as
        /// wizard-generated.
        /// </summary>
        const string WizardGeneratedNamePrefix = "WizardGeneratedReport-";
        /// <summary>
        /// The same value serves as DetailCountAtDesignTime for standard wizard reports and as
        /// DetailCountOnEmptyDataSource for label reports.
        /// </summary>
        const int DetailCountAtDesignTimeForGeneratedReports = 12;

        readonly IDataSourceFieldListService dataSourceFieldListService;
        readonly IReportEditService reportEditService;
        /// <summary>
        /// Holds designer sessions keyed by ReportSessionId. CreateReport checks it by identity
        /// string to decide whether to clone a live session.
        /// </summary>
        readonly IReportSessionContainerService reportProviderService;
        readonly IResourceProviderService resourceProviderService;
        readonly IDesignFactory designFactory;
        readonly ISerializationService serializationService;
        readonly IDocumentBuildService documentBuildService;
        readonly IDocumentPrintService documentPrintService;
        readonly IPrintingSystemConfigurationService printingSystemConfigurationService;
        readonly IDocumentBuildFactory documentBuildFactory;
        readonly IReportFactory reportFactory;
        /// <summary>
        /// Supplies ordered collections of extension objects (stores, resolvers, name generators,
        /// data source services, wizard processors). They are consulted before the matching member
        /// of the per-call functionality object.
        /// </summary>
        readonly IXRExtensionsFactory extensionFactory;

        #region ReportDesigner

        /// <summary>
        /// The report is created with the StartDesign reason, so the regular path gives it Dispose
        /// false and ForceCreateDocument true and fills no data. Its data sources go to the field
        /// list service before the session is added. The returned page carries the new session id,
        /// which SaveReport, InvokeReportEditing and ClearReport take later.
        /// </summary>
        public ReportDesignerPage StartDesign(InstanceIdentity identity, XamlCompatibility compatibility, IDelegateOverridenFunctionalityReportService functionality) {
            ConfiguredReport configuredReport = CreateReport(identity, null, ReportCreationReason.StartDesign, functionality);
            var report = configuredReport.Report;
            dataSourceFieldListService.RegisterDataSources(report);
            string identityString = identity.ToString();
            ReportSessionId reportSessionId = reportProviderService.AddReport(report, identityString);
            return reportEditService.StartDesign(report, identityString, compatibility, reportSessionId, CreateCustomizer(functionality));
        }
        /// <summary>
        /// Serializes the session's current report to XML and passes the bytes to every designer
        /// store and then to the functionality object.
        /// </summary>
        public void SaveReport(ReportSessionId reportId, IDelegateOverridenFunctionalityReportService functionality) {
            reportProviderService.ProcessReport(reportId, designerSession => SaveReport(designerSession, functionality));
        }
        /// <summary>
        /// The edit actions run on the session's report inside the ProcessReport callback; the
        /// returned string comes straight from reportEditService.Edit.
        /// </summary>
        public string InvokeReportEditing(ReportSessionId reportId, EditActionBase[] editActions, IDelegateOverridenFunctionalityReportService functionality) {
            return reportProviderService.ProcessReport(reportId, designerSession =>
                reportEditService.Edit(designerSession.Report, designerSession.ReportName, editActions, CreateCustomizer(functionality))
            );
        }
        /// <summary>
        /// Tear-down runs inside the ProcessReport callback for the same session.
        /// </summary>
        public void ClearReport(ReportSessionId reportId, IDelegateOverridenFunctionalityReportService functionality) {
            reportProviderService.ProcessReport(reportId, designerSession =>
                ClearReportCore(reportId, designerSession.Report, designerSession.ReportName, functionality)
            );
        }
        public DataSourceInformation[] GetDataSourcesForFieldList(ReportSessionId reportId) {
            return reportProviderService.ProcessReport(reportId, designerSession => dataSourceFieldListService.GetDataSources(designerSession.Report));
        }
        /// <summary>
        /// These field list lookups take a DataSourceId rather than a session id, so they do not
        /// pass through the session container.
        /// </summary>
        public PropertyDescriptorProxy[] GetItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember) {
            return dataSourceFieldListService.GetItemProperties(dataSourceId, dataMember);
        }
        public PropertyDescriptorProxy[] GetListItemPropertiesForFieldList(DataSourceId dataSourceId, string dataMember) {
            return dataSourceFieldListService.GetListItemProperties(dataSourceId, dataMember);
        }
        public string GetDataSourceDisplayNameForFieldList(DataSourceId dataSourceId, string dataMember) {
            return dataSourceFieldListService.GetDataSourceDisplayName(dataSourceId, dataMember);
        }
        void SaveReport(ReportDesignerSession designerSession, IDelegateOverridenFunctionalityReportService functionality) {
            SaveReport(designerSession.Report, designerSession.ReportName, functionality);
        }
        /// <summary>
        /// The layout is written to memory once, and the same bytes are both saved and returned, so
        /// AddNewReport can hand wizard processors exactly what the stores received.
        /// </summary>
        byte[] SaveReport(XtraReport report, string reportName, IDelegateOverridenFunctionalityReportService functionality) {
            using(var stream = new MemoryStream()) {
                report.SaveLayoutToXml(stream);
                byte[] layoutData = stream.ToArray();
                SaveReportLayout(reportName, layoutData, functionality);
                return layoutData;
            }
        }
        /// <summary>
        /// Every store receives the layout, not only the first one, and the functionality object is
        /// called after all stores.
        /// </summary>
        void SaveReportLayout(string reportName, byte[] layoutData, IDelegateOverridenFunctionalityReportService functionality) {
            foreach (var store in extensionFactory.GetDesignerReportStores())
                store.SaveLayout(reportName, layoutData);
            functionality.SaveReportLayout(reportName, layoutData);
        }
        /// <summary>
        /// Functionality is told first, while the report is still whole. Then the printing system's
        /// resources, the editing state and the field list entries are released, and the session is
        /// removed last.
        /// </summary>
        void ClearReportCore(ReportSessionId reportId, XtraReport report, string reportName, IDelegateOverridenFunctionalityReportService functionality) {
            functionality.ClearReport(report, reportName);
            resourceProviderService.Clear(report.PrintingSystem);
            reportEditService.EndDesign(report);
            dataSourceFieldListService.ClearByReport(report);
            reportProviderService.Remove(reportId);
        }
        /// <summary>
        /// Returns a delegate bound to a wrapper that combines the functionality object with the
        /// extension factory; the edit service calls it when building XAML output.
        /// </summary>
        CustomizeXamlElementsProperties CreateCustomizer(IDelegateOverridenFunctionalityReportService functionality) {
            var wrapper = new CustomizeXamlElementsPropertiesWrapper(functionality, extensionFactory);
            return wrapper.CustomizeXamlElementsPropertiesMethod;
        }
        #endregion

        #region Wizard

        /// <summary>
        /// Reads the current repository on every access; all wizard data source queries below go
        /// through it.
        /// </summary>
        static IDataProviderRepository DataProviderRepository {
            get { return DevExpress.XtraReports.Data.DataProviderRepository.Current; }
        }
        /// <summary>
        /// EnumId is cast to PaperKind. A standard kind takes its size from the standard page size
        /// table and ignores Width and Height. Only PaperKind.Custom uses them, so a custom entry
        /// with Width 850 and Height 1100 yields Size(850, 1100).
        /// </summary>
        static PaperKindItem ConvertToPaperKindItem(PaperKindData paperKindData) {
            var kind = (PaperKind)paperKindData.EnumId;
            Size size = kind != PaperKind.Custom ? PageSizeInfo.GetPageSize(kind) : new Size(paperKindData.Width, paperKindData.Height);
            return new PaperKindItem(paperKindData.Name, size, paperKindData.Id, kind);
        }
        /// <summary>
        /// A model without DataMemberName passes a null member name to the list source. The
        /// component factory and its name creation service have no designer host and are disposed
        /// once the builder has run.
        /// </summary>
        static void BuildStandardReport(XtraReport report, ReportModel model) {
            string memberName = model.DataMemberName != null ? model.DataMemberName.Name : null;
            report.DataSource = new DataProviderListSource(model.DataSourceName, memberName);
            report.ReportPrintOptions.DetailCountAtDesignTime = DetailCountAtDesignTimeForGeneratedReports;
            var factory = new ReportInfoFactory();
            ReportInfo reportInfo = factory.Create(model, report.Dpi);
            using(var componentFactory = new WizardComponentFactory(new XRNameCreationService((IDesignerHost)null))) {
                var builder = new ReportBuilder(report, componentFactory, reportInfo);
                builder.Execute();
            }
        }
        /// <summary>
        /// Label reports get their paper kinds from the label product repository in its sorted
        /// order. CurrentID then selects the model's custom paper kind id in that list before the
        /// builder runs.
        /// </summary>
        static void BuildLabelReport(XtraReport report, ReportModel model) {
            report.ReportPrintOptions.DetailCountOnEmptyDataSource = DetailCountAtDesignTimeForGeneratedReports;
            var factory = new LabelInfoFactory();
            LabelInfo labelInfo = factory.Create(model);

            ILabelProductRepository repo = new LabelProductRepositoryFactory().Create();
            IEnumerable<PaperKindItem> paperKindItems = repo.GetSortedPaperKinds().Select(ConvertToPaperKindItem);
            PaperKindList paperKindList = new PaperKindList(report.Dpi);
            foreach(var item in paperKindItems)
                paperKindList.Add(item);
            paperKindList.CurrentID = model.CustomLabelInformation.PaperKindDataId;

            using(var componentFactory = new WizardComponentFactory(new XRNameCreationService((IDesignerHost)null))) {
                var builder = new LabelReportBuilder(report, componentFactory, labelInfo, paperKindList);
                builder.Execute();
            }
        }

        #region IReportWizardService
        public IEnumerable<DataSourceInfo> GetDataSources() {
            IEnumerable<DataSourceInfo> sources = DataProviderRepository.EnumerateDataSourceInfo();
            return sources;
        }
        public IEnumerable<TableInfo> GetTables(string dataSourceName) {
            // The provider returned for the name is used directly; GetViews and GetColumns below
            // resolve it the same way.
            IDataProvider provider = DataProviderRepository.Get(dataSourceName);
            IEnumerable<TableInfo> tables = provider.GetTables();
            return tables;
        }
        public IEnumerable<TableInfo> GetViews(string dataSourceName) {
            IDataProvider provider = DataProviderRepository.Get(dataSourceName);
            IEnumerable<TableInfo> views = provider.GetViews();
            return views;
        }
        public IEnumerable<ColumnInfo> GetColumns(string dataSourceName, TableInfo dataMemberName) {
            IDataProvider provider = DataProviderRepository.Get(dataSourceName);
            IEnumerable<ColumnInfo> columns = provider.GetColumns(dataMemberName.Name);
            return columns;
        }
        public string GetDataSourceDisplayName(string dataSourceName, string dataMember) {
            IEnumerable<DataSourceInfo> sources = DataProviderRepository.EnumerateDataSourceInfo();
            // First throws InvalidOperationException when no enumerated source has the given name.
            DataSourceInfo info = sources.First(x => x.Name == dataSourceName);
            return info.DisplayName;
        }
        /// <summary>
        /// The data is fetched with GetData(null). The properties provider hands its result to the
        /// callback, and args is read as soon as GetItemProperties returns. The descriptors are
        /// then converted to proxies.
        /// </summary>
        public PropertyDescriptorProxy[] GetItemProperties(string dataSourceName, string dataMember) {
            using (IDataContextService service = designFactory.CreateDataContextService(null)) {
                object dataSource = DataProviderRepository.Get(dataSourceName).GetData(null);
                using(var propertiesProvider = new DataSortedPropertiesProvider(service.CreateDataContext(new DataContextOptions(true, false)), service)) {
                    GetPropertiesEventArgs args = null;
                    propertiesProvider.GetItemProperties(dataSource, dataMember, (s, a) => { args = a; });
                    return args.Properties.Select(x => PropertyDescriptorProxy.CreateFrom(x)).ToArray();
                }
            }
        }
        /// <summary>
        /// Same sequence as GetItemProperties, but asks for the properties of list items of the
        /// data member.
        /// </summary>
        public PropertyDescriptorProxy[] GetListItemProperties(string dataSourceName, string dataMember) {
            using(IDataContextService service = designFactory.CreateDataContextService(null)) {
                object dataSource = DataProviderRepository.Get(dataSourceName).GetData(null);
                using(var propertiesProvider = new DataSortedPropertiesProvider(service.CreateDataContext(new DataContextOptions(true, false)), service)) {
                    GetPropertiesEventArgs args = null;
                    propertiesProvider.GetListItemProperties(dataSource, dataMember, (s, a) => { args = a; });
                    return args.Properties.Select(x => PropertyDescriptorProxy.CreateFrom(x)).ToArray(); 
                }
            }
        }

        /// <summary>
        /// BeginInit and EndInit bracket the build, and the finally block ensures EndInit also runs
        /// when an unknown report type raises the FaultException. The serializer extension is set
        /// before building. Only after EndInit is the report named, saved to every store and passed
        /// to the wizard processors with the same layout bytes. The returned name later makes
        /// CreateReport_RegularCore start from an empty report and load this layout.
        /// </summary>
        public string AddNewReport(ReportModel model, IDelegateOverridenFunctionalityReportService functionality) {
            var report = new XtraReport();
            report.BeginInit();
            try {
                AssignReportDataSerializer(report);

                switch(model.ReportType) {
                    case ReportType.Label:
                        BuildLabelReport(report, model);
                        break;
                    case ReportType.Standard:
                        BuildStandardReport(report, model);
                        break;
                    default:
                        throw new FaultException("Unexpected report type: " + model.ReportType);
                }
            } finally {
                report.EndInit();
            }

            // Resolved through generators, then functionality, then the prefix with a Guid.
            string reportName = CreateNewWizardGeneratedReportName(functionality);
            byte[] layoutData = SaveReport(report, reportName, functionality);
            foreach(var processor in extensionFactory.GetWizardReportProcessors())
                processor.OnAddNewReport(reportName, model, layoutData);

            return reportName;
        }

        string CreateNewWizardGeneratedReportName(IDelegateOverridenFunctionalityReportService functionality) {
            // Select is lazy, so generators run in order only until one returns a non-empty name.
            // The ?? operators fall through to functionality, and then to the prefix plus a new
            // Guid, only on null.
            return extensionFactory.GetWizardReportNameGenerators().Select(g => g.Generate()).FirstOrDefault(n =>
                   !string.IsNullOrEmpty(n)) ??
                   functionality.CreateNewWizardGeneratedReportName()  ??
                   WizardGeneratedNamePrefix + Guid.NewGuid();
        }
        /// <summary>
        /// Stores ReportDataSerializer.ContextName under this extensions key. Wizard reports and
        /// every report prepared for a non-design use get it.
        /// </summary>
        static void AssignReportDataSerializer(XtraReport report) {
            report.Extensions["DataSerializationExtension"] = ReportDataSerializer.ContextName;
        }
        #endregion

        /// <summary>
        /// All twelve dependencies are null-checked through Guard before any field is assigned, so
        /// a null argument stops construction.
        /// </summary>
        public IntermediateReportService(
            ISerializationService serializationService,
            IDocumentBuildService documentBuildService,
            IDocumentPrintService documentPrintService,
            IPrintingSystemConfigurationService printingSystemConfigurationService,
            IDocumentBuildFactory documentBuildFactory,
            IReportFactory reportFactory,
            IDataSourceFieldListService dataSourceFieldListService,
            IReportEditService reportEditService,
            IReportSessionContainerService reportProviderService,
            IResourceProviderService resourceProviderService,
            IDesignFactory designFactory,
            IXRExtensionsFactory extensionFactory) {
            Guard.ArgumentNotNull(serializationService, "serializationService");
            Guard.ArgumentNotNull(documentBuildService, "documentBuildService");
            Guard.ArgumentNotNull(documentPrintService, "documentPrintService");
            Guard.ArgumentNotNull(printingSystemConfigurationService, "printingSystemConfigurationService");
            Guard.ArgumentNotNull(documentBuildFactory, "documentBuildFactory");
            Guard.ArgumentNotNull(reportFactory, "reportFactory");
            Guard.ArgumentNotNull(dataSourceFieldListService, "dataSourceFieldListService");
            Guard.ArgumentNotNull(reportEditService, "reportEditService");
            Guard.ArgumentNotNull(reportProviderService, "reportProviderService");
            Guard.ArgumentNotNull(resourceProviderService, "resourceProviderService");
            Guard.ArgumentNotNull(designFactory, "designFactory");
            Guard.ArgumentNotNull(extensionFactory, "extensionFactory");

            this.serializationService = serializationService;
            this.documentBuildService = documentBuildService;
            this.documentPrintService = documentPrintService;
            this.printingSystemConfigurationService = printingSystemConfigurationService;
            this.documentBuildFactory = documentBuildFactory;
            this.reportFactory = reportFactory;

            this.dataSourceFieldListService = dataSourceFieldListService;
            this.reportEditService = reportEditService;
            this.reportProviderService = reportProviderService;
            this.resourceProviderService = resourceProviderService;
            this.designFactory = designFactory;
            this.extensionFactory = extensionFactory;
        }
        #endregion Wizard

        #region Report Factory
        /// <summary>
        /// The GetReportParameters reason makes the regular path pass getParameters true to the
        /// report resolvers. The helper below disposes the report when its configuration allows.
        /// </summary>
        public ReportParameterContainer GetReportParameters(InstanceIdentity instanceIdentity, IDelegateOverridenFunctionalityReportService functionality) {
            ConfiguredReport configuredReport = CreateReport(instanceIdentity, null, ReportCreationReason.GetReportParameters, functionality);
            return GetReportParameters(configuredReport);
        }
        #endregion

        #region Document
        /// <summary>
        /// Parameters from buildArgs are applied while the report is created. Page data and
        /// watermark are deserialized from their serialized forms, and the build service gets both
        /// the report and its configuration.
        /// </summary>
        public virtual DocumentId StartBuild(InstanceIdentity instanceIdentity, ReportBuildArgs buildArgs, IDelegateOverridenFunctionalityReportService functionality) {
            ConfiguredReport configuredReport = CreateReport(instanceIdentity, buildArgs.Parameters, ReportCreationReason.StartBuild, functionality);

            PageData pageData = serializationService.DeserializePageData(buildArgs.SerializedPageData);
            Watermark watermark = serializationService.DeserializeWatermark(buildArgs.SerializedWatermark);

            return documentBuildService.StartBuild(configuredReport.Report, configuredReport.Configuration, pageData, watermark);
        }
        /// <summary>
        /// The remaining document methods forward to documentBuildService, keyed by the DocumentId
        /// that StartBuild returned.
        /// </summary>
        public void StopBuild(DocumentId documentId) {
            documentBuildService.StopBuild(documentId);
        }
        public BuildStatus GetBuildStatus(DocumentId documentId) {
            return documentBuildService.GetBuildStatus(documentId);
        }
        public string GetPage(DocumentId documentId, int pageIndex, PageCompatibility compatibility) {
            return documentBuildService.GetPage(documentId, pageIndex, compatibility);
        }
        public byte[] GetPages(DocumentId documentId, int[] pageIndexes, PageCompatibility compatibility) {
            return documentBuildService.GetPages(documentId, pageIndexes, compatibility);
        }
        public DocumentData GetDocumentData(DocumentId documentId) {
            return documentBuildService.GetDocumentData(documentId);
        }
        #endregion

        #region Print
        /// <summary>
        /// Virtual, like StartBuild; it and the other print methods forward to
        /// documentPrintService.
        /// </summary>
        public virtual PrintId StartPrint(DocumentId documentId, PageCompatibility compatibility) {
            return documentPrintService.StartPrint(documentId, compatibility);
        }
        public void StopPrint(PrintId printId) {
            documentPrintService.StopPrint(printId);
        }
        public PrintStatus GetPrintStatus(PrintId printId) {
            return documentPrintService.GetPrintStatus(printId);
        }
        public Stream GetPrintDocument(PrintId printId) {
            return documentPrintService.GetPrintDocument(printId);
        }
        #endregion

        #region ReportParameters
        /// <summary>
        /// The finally block disposes the report even when reading parameters throws, but only if
        /// the configuration allows it. Regular and cloned reports created for this reason have
        /// Dispose set to true.
        /// </summary>
        ReportParameterContainer GetReportParameters(ConfiguredReport configuredReport) {
            XtraReport report = configuredReport.Report;
            try {
                return reportFactory.GetReportParameters(report);
            } finally {
                if(configuredReport.Configuration.Dispose)
                    report.Dispose();
            }
        }
        #endregion



        /// <summary>
        /// The identity string is both the session key and the report name. A live session wins.
        /// Otherwise a custom resolution is wrapped with the default ConfiguredReport
        /// configuration, and only then is the regular path taken.
        /// </summary>
        ConfiguredReport CreateReport(InstanceIdentity instanceIdentity, ReportParameter[] parameters, ReportCreationReason reason, IDelegateOverridenFunctionalityReportService functionality) {
            ConfiguredReport result = null;
            string reportName = instanceIdentity.ToString();
            if(reportProviderService.ContainsReportSessionId(reportName)) {
                result = CreateReport_CloneFromDesignerSession(reportName, parameters, reason, functionality);
            } else {
                XtraReport report;
                result = TryCustomProcessInstanceIdentity(instanceIdentity, functionality, out report) ? 
                    new ConfiguredReport(report) : CreateReport_Regular(reportName, parameters, reason, functionality);
            }
            return result;
        }

        bool TryCustomProcessInstanceIdentity(InstanceIdentity instanceIdentity, IDelegateOverridenFunctionalityReportService functionality, out XtraReport report) {
            // Resolvers are tried lazily in order until one returns a report. The functionality
            // object is asked only when none does.
            report = extensionFactory.GetInstanceIdentityResolvers().Select(r => r.Resolve(instanceIdentity)).FirstOrDefault(r => r != null);
            if (report != null)
                return true;
            return functionality.TryCustomProcessInstanceIdentity(instanceIdentity, out report);
        }

        /// <summary>
        /// For StartDesign only remote designer services are assigned. Other reasons enable image
        /// URL resolving, set the serializer and register data sources before the layout loads,
        /// then assign parameters and fill data after it.
        /// </summary>
        ConfiguredReport CreateReport_Regular(string reportName, ReportParameter[] parameters, ReportCreationReason reason, IDelegateOverridenFunctionalityReportService functionality) {
            bool getParameters = reason == ReportCreationReason.GetReportParameters;

            XtraReport report = CreateReport_RegularCore(reportName, getParameters, functionality);

            if(reason == ReportCreationReason.StartDesign)
                printingSystemConfigurationService.AssignRemoteDesignerServices(report.PrintingSystem);



            if(reason != ReportCreationReason.StartDesign) {
                printingSystemConfigurationService.EnableDocumentBuildImageUrlResolving(report.PrintingSystem);
                AssignReportDataSerializer(report);
                RegisterDataSources(report, reportName, functionality);
            }

            byte[] layout = LoadReportLayout(reportName, functionality);
            // A null layout from every source leaves the report as it was created.
            if(layout != null) {
                using(var stream = new MemoryStream(layout))
                    report.LoadLayout(stream);
            }

            if(reason != ReportCreationReason.StartDesign) {
                ReportServiceHelper.AssignParameters(report, parameters, documentBuildFactory.CreateNestedParameterCollector());
                FillDataSourcesInternal(report, reportName, reason, functionality);
            }

            // Example: StartBuild gives ForceCreateDocument false and Dispose true, while
            // StartDesign gives the opposite, keeping the design report alive for its session.
            bool forceCreateDocument = reason == ReportCreationReason.StartDesign;
            var configuration = new ReportConfiguration {
                Dispose = !forceCreateDocument,
                ForceCreateDocument = forceCreateDocument,
            };

            return new ConfiguredReport(report, configuration);
        }

        /// <summary>
        /// Stores are queried lazily until one returns a non-null layout. The functionality object
        /// is asked only when all return null, and the result may still be null.
        /// </summary>
        byte[] LoadReportLayout(string reportName, IDelegateOverridenFunctionalityReportService functionality) {
            return extensionFactory.GetDesignerReportStores().Select(s => s.LoadLayout(reportName)).FirstOrDefault(l => l != null) ??
                functionality.LoadReportLayout(reportName);
        }

        /// <summary>
        /// Both callers invoke this only for non-StartDesign reasons, so designMode is false in
        /// every call made here.
        /// </summary>
        void FillDataSourcesInternal(XtraReport report, string reportName, ReportCreationReason reason, IDelegateOverridenFunctionalityReportService functionality) {
            bool designMode = reason == ReportCreationReason.StartDesign;
            foreach(var dataSourceService in extensionFactory.GetDataSourceServices())
                dataSourceService.FillDataSources(report, reportName, designMode);
            functionality.FillDataSources(report, reportName, designMode);
        }

        /// <summary>
        /// The session's report is saved into the stream, and a new instance of its runtime type is
        /// created and configured like the regular non-design path. Unlike that path, parameters
        /// are assigned here even for StartDesign.
        /// </summary>
        ConfiguredReport CreateReport_CloneFromDesignerSession(string reportName, ReportParameter[] parameters, ReportCreationReason reason, IDelegateOverridenFunctionalityReportService functionality) {
            XtraReport report = null;
            using (var stream = new MemoryStream()) {
                Type reportType = CreateReport_CloneFromDesignerSession_GetTypeAndLayout(new ReportSessionId(reportName), stream);
                // When the session callback returns no type, report stays null and is wrapped as
                // is.
                if (reportType != null) {
                    report = reportFactory.Create(reportType);

                    printingSystemConfigurationService.EnableDocumentBuildImageUrlResolving(report.PrintingSystem);
                    AssignReportDataSerializer(report);
                    RegisterDataSources(report, reportName, functionality);

                    // SaveLayoutToXml left the position at the end, so the stream is rewound
                    // before loading.
                    stream.Position = 0;
                    report.LoadLayoutFromXml(stream);

                    ReportServiceHelper.AssignParameters(report, parameters, documentBuildFactory.CreateNestedParameterCollector());
                    if (reason != ReportCreationReason.StartDesign)
                        FillDataSourcesInternal(report, reportName, reason, functionality);
                }
            }
            bool forceCreateDocument = reason == ReportCreationReason.StartDesign;
            var configuration = new ReportConfiguration {
                Dispose = !forceCreateDocument,
                ForceCreateDocument = forceCreateDocument,
            };

            return new ConfiguredReport(report, configuration);
        }

        /// <summary>
        /// Every extension data source service registers first, then the functionality object.
        /// </summary>
        void RegisterDataSources(XtraReport report, string reportName, IDelegateOverridenFunctionalityReportService functionality) {
            foreach(var dataSourceService in extensionFactory.GetDataSourceServices())
                dataSourceService.RegisterDataSources(report, reportName);
            functionality.RegisterDataSources(report, reportName);
        }

        Type CreateReport_CloneFromDesignerSession_GetTypeAndLayout(ReportSessionId designerSessionId, Stream layout) {
            // The callback writes into the caller's stream and returns the report type, or null
            // when no session is passed in.
            return reportProviderService.ProcessReport(designerSessionId, designerSession => {
                if (designerSession == null)
                    return null;

                designerSession.Report.SaveLayoutToXml(layout);
                return designerSession.Report.GetType();
            });
        }

        /// <summary>
        /// A wizard-generated name yields an empty report, whose content comes from the stored
        /// layout that CreateReport_Regular loads next. Other names go to resolvers, then the
        /// functionality object, then the report factory by name, and all returning null raises a
        /// FaultException.
        /// </summary>
        XtraReport CreateReport_RegularCore(string reportName, bool getParameters, IDelegateOverridenFunctionalityReportService functionality) {
            if (IsWizardGeneratedReportName(reportName, functionality))
                return new XtraReport();

            var result = CreateReportByName(reportName, getParameters, functionality) ?? reportFactory.Create(reportName);
            if (result == null)
                throw new FaultException("There is no such report");

            return result;
        }
        bool IsWizardGeneratedReportName(string reportName, IDelegateOverridenFunctionalityReportService functionality) {
            // A null name throws here, before any generator is asked.
            Guard.ArgumentNotNull(reportName, "reportName");
            // The checks short-circuit in order, so a name beginning with the prefix is recognized
            // even when no generator or functionality claims it.
            return extensionFactory.GetWizardReportNameGenerators().Any(g => g.IsGenerated(reportName)) ||
                functionality.IsWizardGeneratedReportName(reportName) || 
                reportName.StartsWith(WizardGeneratedNamePrefix);
        }
        XtraReport CreateReportByName(string reportName, bool getParameters, IDelegateOverridenFunctionalityReportService functionality) {
            // Only the extension resolvers receive the getParameters flag; the functionality
            // fallback gets just the name.
            return extensionFactory.GetReportResolvers().Select(r => r.Resolve(reportName, getParameters)).FirstOrDefault(r => r != null) ??
                functionality.CreateReportByName(reportName);
        }
    }
}
