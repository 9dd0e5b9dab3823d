using System.Reflection;
using System.Web.UI;

[assembly: AssemblyTitle("DevExpress.XtraDashboard.Web")]
[assembly: AssemblyVersion("12.2.6.0")]
[assembly: WebResource("DevExpress.XtraDashboard.Web.Css.default.css", "text/css")]
[assembly: WebResource("DevExpress.XtraDashboard.Web.Scripts.DashboardView.js", "text/javascript")]
[assembly: WebResource("DevExpress.XtraDashboard.Web.Images.dbvDrillUp.png", "image/png")]
[assembly: WebResource("DevExpress.XtraDashboard.Web.Images.dbvCMFilter.png", "image/png")]
[assembly: WebResource("DevExpress.XtraDashboard.Web.Images.dbvCMOthers.png", "image/png")]
