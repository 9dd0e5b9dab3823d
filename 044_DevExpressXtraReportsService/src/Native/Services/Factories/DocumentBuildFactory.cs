/*
 * Creates the objects used to build report documents. Each call to CreateDocumentBuilder resolves
 * an IDocumentBuilder from the container. The nested parameter path collector and the background
 * page build strategy come from delegates, which by default call parameterless constructors.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Factories {
    using System;
    using DevExpress.Utils;
    using DevExpress.Xpf.Printing.Service.Native.ServiceContainer;
    using DevExpress.XtraReports.Native;
    using DevExpress.XtraReports.Service.Common;

    public class DocumentBuildFactory : IDocumentBuildFactory {
        readonly IIntegrityContainer container;

        Func<NestedParameterPathCollector> createNestedParameterCollector;
        Func<WebBackgroundPageBuildEngineStrategy> createPageBuildStrategy;

        /// <summary>
        /// The container is required because every CreateDocumentBuilder call resolves the builder
        /// through it.
        /// </summary>
        public DocumentBuildFactory(IIntegrityContainer container) {
            Guard.ArgumentNotNull(container, "container");
            this.container = container;

            createNestedParameterCollector = () => new NestedParameterPathCollector();
            createPageBuildStrategy = () => new WebBackgroundPageBuildEngineStrategy();
        }

        public IDocumentBuilder CreateDocumentBuilder() {
            return container.Resolve<IDocumentBuilder>();
        }
        /// <summary>
        /// Can be replaced, but the setter rejects null, so callers can invoke the delegate without
        /// checking it first.
        /// </summary>
        public Func<NestedParameterPathCollector> CreateNestedParameterCollector {
            get { return createNestedParameterCollector; }
            set {
                Guard.ArgumentNotNull(value, "CreateNestedParameterCollector");
                createNestedParameterCollector = value;
            }
        }
        /// <summary>
        /// Like CreateNestedParameterCollector, this setter rejects null so the delegate stays
        /// callable.
        /// </summary>
        public Func<WebBackgroundPageBuildEngineStrategy> CreatePageBuildStrategy {
            get { return createPageBuildStrategy; }
            set {
                Guard.ArgumentNotNull(value, "CreatePageBuildStrategy");
                createPageBuildStrategy = value;
            }
        }
    }
}
