/*
 * A root control builds one pane per layout item, calling the supplied delegate with each item's
 * name and content control.
 */
using System.Collections.Generic;
using DevExpress.XtraDashboard.Web.Server;
using System.Web.UI.WebControls;

namespace DevExpress.XtraDashboard.Web.Rendering {
    public delegate void OnCreateDashboardPane(string itemName, WebControl contentControl);
    public interface IDashboardViewerRootControl {
        void CreatePanes(IList<DashboardLayoutItemViewModel> items, OnCreateDashboardPane onCreatePane);
    }
}
