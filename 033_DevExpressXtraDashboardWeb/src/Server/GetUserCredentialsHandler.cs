/*
 * Supplies database credentials for a dashboard, identified by its string id.
 */
namespace DevExpress.XtraDashboard.Web.Server {
    public delegate UserCredentials GetUserCredentialsHandler(string dashboardId, string providerKey, string serverName, string database);
}
