/*
 * Supplies session data for a source; receives Guid.Empty when nothing was loaded before.
 */
using System;

namespace DevExpress.XtraDashboard.Web.Server {
    public delegate DashboardServerDataSourceData LoadDashboardSessionDataSourceHandler(DashboardServerSession session, string dataSourceName, Guid loadedMark);
}
