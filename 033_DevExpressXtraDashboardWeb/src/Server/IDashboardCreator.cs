/*
 * Builds a dashboard for an id and saved state; DashboardRepository returns null on missing or
 * unreadable files.
 */
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon;

namespace DevExpress.XtraDashboard.Web.Server {
    public interface IDashboardCreator {
        Dashboard CreateDashboardInstance(string dashboardId, DashboardState state);
    }
}
