// Stand-in: namespaces of the report engine that the report service imports but takes nothing from.
namespace DevExpress.Data.EF { static class NamespaceMarker { } }
namespace DevExpress.Data.Internal { static class NamespaceMarker { } }
namespace DevExpress.Data.XtraReports.Services { static class NamespaceMarker { } }
namespace DevExpress.Data.XtraReports.Wizard.Services { static class NamespaceMarker { } }
namespace DevExpress.XtraPrinting.DataNodes { static class NamespaceMarker { } }
namespace DevExpress.XtraPrinting.Export { static class NamespaceMarker { } }
namespace DevExpress.XtraPrinting.Export.Web { static class NamespaceMarker { } }
namespace DevExpress.XtraReports.Extensions { static class NamespaceMarker { } }
namespace DevExpress.XtraReports.Introspection { static class NamespaceMarker { } }
namespace DevExpress.XtraReports.Serialization { static class NamespaceMarker { } }
namespace DevExpress.XtraReports.ServiceModel { static class NamespaceMarker { } }
namespace DevExpress.Xpf.Printing.ServiceKnownTypeProviders { static class NamespaceMarker { } }
