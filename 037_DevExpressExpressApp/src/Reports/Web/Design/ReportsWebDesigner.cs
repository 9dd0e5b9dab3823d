/*
 * Designer for the web reports module that hides itself from the toolbox and returns two skin file
 * names to its ASP.NET designer base.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using DevExpress.ExpressApp.Design;

namespace DevExpress.ExpressApp.Reports.Web.Design {
    [ToolboxItem(false)]
    public class ReportsWebDesigner : AspNetModuleDesignerBase {
        protected override string[] GetSkinFileNames() {
            // Returns a new array on each call, one skin file for the report toolbar and one for
            // the report viewer.
            return new string[]{"ReportToolbar.skin", "ReportViewer.skin"};
        }
    }
}
