// Stand-in for the ExpressApp pivot chart web module: the component its module designer is made for.
using System.ComponentModel;
using System.ComponentModel.Design;

namespace DevExpress.ExpressApp.PivotChart.Web {
    [Designer("DevExpress.ExpressApp.PivotChart.Web.Design.PivotChartWebDesigner, DevExpress.ExpressApp.PivotChart.Web.Design", typeof(IDesigner))]
    public class PivotChartWebModule : Component {
    }
}
