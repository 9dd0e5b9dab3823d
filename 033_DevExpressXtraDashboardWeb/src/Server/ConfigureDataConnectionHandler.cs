/*
 * Lets the host replace a dashboard's connection parameters, given its id and connection name.
 */
using DevExpress.DashboardCommon;

namespace DevExpress.XtraDashboard.Web.Server {
    public delegate DataConnectionParametersBase ConfigureDataConnectionHandler(string dashboardId, string connectionName, DataConnectionParametersBase connectionParameters);
}
