// Stand-in for the ExpressApp Reports web module: the component its module designer is made for.
using System.ComponentModel;
using System.ComponentModel.Design;

namespace DevExpress.ExpressApp.Reports.Web {
    [Designer("DevExpress.ExpressApp.Reports.Web.Design.ReportsWebDesigner, DevExpress.ExpressApp.Reports.Web.Design", typeof(IDesigner))]
    public class ReportsWebModule : Component {
    }
}
