/*
 * Exposes dashboard sessions by Guid. A caller creates a session for a dashboard id, passes the
 * returned Guid to each layout, item, data, filter, drill and selection call, and destroys the
 * session when done. Each item call takes the same arguments as the matching
 * DashboardServerSession method.
 */
using System;
using System.Collections.Generic;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.XtraDashboard.Web.Server {
    public interface IDashboardServer {
        Guid CreateDashboardSession(string dashboardId);
        void DestroyDashboardSession(Guid oid);
        bool IsDashboardSessionValid(Guid oid);
        DashboardItemViewModel GetServerItem(Guid oid, string name);
        IList<DashboardLayoutItemViewModel> GetLayoutItems(Guid oid);
        DashboardServerData GetServerItemData(Guid oid, string name);
        string[] SetMasterFilter(Guid oid, string name, object context, object parameter);
        string[] PerformDrillDown(Guid oid, string name, object context, object parameter);
        string[] PerformDrillUp(Guid oid, string name);
        string[] ClearMasterFilter(Guid oid, string name);
        string[] SetSelectedElementIndex(Guid oid, string name, int index);
    }
}
