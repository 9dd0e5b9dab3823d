/*
 * Exposes, as a CustomizeXamlElementsProperties delegate, a routine that fills the custom
 * properties of a report control into a shared dictionary. Every designer control extension from
 * the factory writes first, then the overridden functionality service writes last, so it sees
 * whatever the extensions have already added.
 */
using System.Collections.Generic;
using DevExpress.Xpf.Printing.Service.Native;
using DevExpress.XtraReports.Extensions;
using DevExpress.XtraReports.Service.Extensions;
using DevExpress.XtraReports.Service.Native.Services.Factories;
using DevExpress.XtraReports.UI;
using DevExpress.Utils;

namespace DevExpress.XtraReports.Service.Native.Services {
    class CustomizeXamlElementsPropertiesWrapper {
        readonly IDelegateOverridenFunctionalityReportService functionality;
        readonly IXRExtensionsFactory extensionFactory;

        public CustomizeXamlElementsPropertiesWrapper(IDelegateOverridenFunctionalityReportService functionality, IXRExtensionsFactory extensionFactory) {
            Guard.ArgumentNotNull(functionality, "functionality");
            Guard.ArgumentNotNull(extensionFactory, "extensionFactory");
            this.functionality = functionality;
            this.extensionFactory = extensionFactory;
        }

        /// <summary>
        /// Each get returns a new delegate bound to this instance and its two services.
        /// </summary>
        public CustomizeXamlElementsProperties CustomizeXamlElementsPropertiesMethod {
            get { return CustomizeXamlElementsProperties; }
        }

        void CustomizeXamlElementsProperties(string reportName, XRControl control, IDictionary<string, object> properties) {
            // The extension list is requested again from the factory on every call, not cached.
            foreach(IDesignerControlService extension in extensionFactory.GetDesignerControlServices())
                extension.FillCustomProperties(reportName, control, properties);
            functionality.FillCustomProperties(reportName, control, properties);
        }
    }
}
