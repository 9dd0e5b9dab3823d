/*
 * Supplies data for a named data source of a dashboard, given previous load details.
 */
using DevExpress.Data;
using System;

namespace DevExpress.XtraDashboard.Web.Server {
    public delegate object LoadDashboardDataSourceHandler(string dashboardId, string dataSourceName, bool isLoaded, DateTime lastTimeLoaded);
}
