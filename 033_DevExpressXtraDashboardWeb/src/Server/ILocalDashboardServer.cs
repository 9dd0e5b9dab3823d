/*
 * Server-wide events for credentials, data-source loading and connection configuration, plus
 * mapping a dashboard file name to its id.
 */
using DevExpress.DashboardCommon;

namespace DevExpress.XtraDashboard.Web.Server {
    public interface ILocalDashboardServer {
        event GetUserCredentialsHandler GetUserCredentials;
        event LoadDashboardDataSourceHandler LoadDataSource;
        event ConfigureDataConnectionHandler ConfigureDataConnection;
        string GetDashboardId(string fileName);
    }
}
