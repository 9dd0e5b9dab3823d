/*
 * An ASP.NET module designer that supplies exactly one skin file name and is kept off the toolbox.
 */
using DevExpress.ExpressApp.Design;
using System.ComponentModel;

namespace DevExpress.ExpressApp.PivotChart.Web.Design {
    [ToolboxItem(false)]
    class PivotChartWebDesigner : AspNetModuleDesignerBase {
        protected override string[] GetSkinFileNames() {
            return new string[] { "ASPxPivotGrid.skin" };
        }
    }
}
