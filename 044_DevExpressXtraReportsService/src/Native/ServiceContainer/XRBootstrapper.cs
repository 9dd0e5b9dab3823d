/*
 * Builds the report service's dependency container. CreateInitializedContainer gives an
 * IntegrityContainerCreator a delegate that initializes a container through the one shared
 * bootstrapper. InitializeContainerCore lets the base class register first, then adds a serializer
 * and the report service's interfaces, and ends with the edit action invokers it finds by
 * reflection.
 */
using System;
using System.Linq;
using DevExpress.Xpf.Printing.Service.Native;
using DevExpress.Xpf.Printing.Service.Native.ServiceContainer;
using DevExpress.XtraReports.Native;
using DevExpress.XtraReports.Service.Common;
using DevExpress.XtraReports.Service.Native.Factories;
using DevExpress.XtraReports.Service.Native.Services;
using DevExpress.XtraReports.Service.Native.Services.Domain;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.Service.Native.Services.Implementation;
using DevExpress.XtraReports.Service.Native.Services.Native;
using DevExpress.XtraReports.Service.Native.Services.Transient;

namespace DevExpress.XtraReports.Service.Native.ServiceContainer {
    /// <summary>
    /// Fills the container with the report service's own services over the export service's
    /// defaults, and with every edit action invoker, which EditActionInvokerFactory resolves by type.
    /// </summary>
    public class XRBootstrapper : XpfServiceBootstrapper {
        /// <summary>
        /// One instance is shared by every container that CreateInitializedContainer produces.
        /// </summary>
        static readonly XRBootstrapper instance = new XRBootstrapper();

        public static IntegrityContainerCreator CreateInitializedContainer() {
            return new IntegrityContainerCreator(20, () => XpfServiceBootstrapper.CreateInitializedContainer(instance));
        }

        protected override void InitializeContainerCore(IIntegrityContainer container) {
            base.InitializeContainerCore(container);
            // The serializer is registered through SerializationService under
            // ReportDataSerializer.ContextName, not on the container.
            SerializationService.RegisterSerializer(ReportDataSerializer.ContextName, new ReportDataSerializer());

            container.RegisterType<IDesignFactory, DesignFactory>();
            container.RegisterType<IXRExtensionsFactory, XRExtensionsFactory>();
            container.RegisterType<IDataSourceFieldListService, DataSourceFieldListService>();
            container.RegisterType<IPrintingSystemConfigurationService, PrintingSystemConfigurationService>();
            container.RegisterType<IReportSessionContainerService, InMemoryReportSessionContainerService>();
            container.RegisterType<IReportEditService, ReportEditService>();
            container.RegisterType<IReportFactory, ReportFactory>();
            container.RegisterType<IDocumentBuildFactory, DocumentBuildFactory>();
            // DocumentBuilder, PagesRequestProcessor and DocumentPrinter use the Factory kind.
            // DocumentBuildService.StartBuild gets a new builder through IDocumentBuildFactory for
            // each build.
            container.RegisterType<IDocumentBuilder, DocumentBuilder>(ContainerRegistrationKind.Factory);
            container.RegisterType<IPagesRequestProcessor, PagesRequestProcessor>(ContainerRegistrationKind.Factory);
            container.RegisterType<IDocumentBuildService, DocumentBuildService>();
            container.RegisterType<IPrintFactory, PrintFactory>();
            container.RegisterType<IDocumentPrinter, DocumentPrinter>(ContainerRegistrationKind.Factory);
            container.RegisterType<IDocumentPrintService, DocumentPrintService>();
            container.RegisterType<IIntermediateReportService, IntermediateReportService>();

            // Takes each concrete type in EditActionBaseInvoker's assembly that derives from it,
            // so a new invoker class there is registered with no change here. Open generic type
            // definitions are skipped, since they cannot be instantiated.
            var invokerTypes = typeof(EditActionBaseInvoker).Assembly.GetTypes()
                .Where(t => typeof(EditActionBaseInvoker).IsAssignableFrom(t) && !t.IsAbstract && !t.IsGenericTypeDefinition);
            foreach(Type invokerType in invokerTypes)
                container.RegisterType(invokerType, invokerType, ContainerRegistrationKind.Singleton);
        }
    }
}
