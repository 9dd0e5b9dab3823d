using DevExpress.Charts.Native;
using DevExpress.Xpo;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraRichEdit.Localization;
using System;
using System.Linq;


namespace DevExpress.XtraDashboard.Web.Native {
    // The class is required to statically include the reference assemblies in the final build.
    public class ReferenceIncluder {
        /// <summary>
        /// Each line touches a type from one assembly so the build keeps a reference to it; the
        /// string test itself does nothing.
        /// </summary>
        public ReferenceIncluder() {
            typeof(DiagramInfo).FullName.Contains("c");
            typeof(ExportOptionsLocalizer).FullName.Contains("c");
            typeof(XtraRichEditLocalizer).FullName.Contains("c");
            typeof(XPView).FullName.Contains("c");
        }
    }
}
