/*
 * Session-level connection configuration hook; the parameters it returns replace those passed in.
 */
using DevExpress.DashboardCommon;

namespace DevExpress.XtraDashboard.Web.Server {
    public delegate DataConnectionParametersBase DashboardSessionConfigureDataConnectionHandler(DashboardServerSession session, string connectionName, DataConnectionParametersBase parameters);
}
