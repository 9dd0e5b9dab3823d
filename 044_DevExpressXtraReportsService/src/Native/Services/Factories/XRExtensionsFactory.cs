/*
 * Returns the extensions of the report service, one method for each extension interface. Each
 * method asks the inherited generic Get for every registered implementation of that interface,
 * which the base class looks up through the service provider given to the constructor.
 */
using System;
using System.Collections.Generic;
using DevExpress.Xpf.Printing.Service.Native.Services.Factories;
using DevExpress.XtraPrinting.DataNodes;
using DevExpress.XtraReports.Data;
using DevExpress.XtraReports.Service.Extensions;
using DevExpress.XtraReports.Service.Native.Extensions;

namespace DevExpress.XtraReports.Service.Native.Services.Factories {

    public class XRExtensionsFactory : ExtensionsFactoryBase, IXRExtensionsFactory {
        /// <summary>
        /// The provider is handed to ExtensionsFactoryBase, which uses it for every Get lookup.
        /// </summary>
        public XRExtensionsFactory(IServiceProvider serviceProvider)
            : base(serviceProvider) {
        }

        public IEnumerable<IReportResolver> GetReportResolvers() {
            return Get<IReportResolver>();
        }

        public IEnumerable<IWizardReportNameGenerator> GetWizardReportNameGenerators() {
            return Get<IWizardReportNameGenerator>();
        }

        public IEnumerable<IWizardReportProcessor> GetWizardReportProcessors() {
            return Get<IWizardReportProcessor>();
        }

        public IEnumerable<IDataSourceService> GetDataSourceServices() {
            return Get<IDataSourceService>();
        }

        /// <summary>
        /// These are the extensions that CustomizeXamlElementsPropertiesWrapper loops over when it
        /// fills custom control properties.
        /// </summary>
        public IEnumerable<IDesignerControlService> GetDesignerControlServices() {
            return Get<IDesignerControlService>();
        }

        public IEnumerable<IDesignerReportStore> GetDesignerReportStores() {
            return Get<IDesignerReportStore>();
        }

        public IEnumerable<IInstanceIdentityResolver> GetInstanceIdentityResolvers() {
            return Get<IInstanceIdentityResolver>();
        }
    }
}
