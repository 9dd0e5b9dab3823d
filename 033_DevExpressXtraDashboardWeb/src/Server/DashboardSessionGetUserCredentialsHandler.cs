/*
 * Supplies database credentials to a session; returning null provides none.
 */
namespace DevExpress.XtraDashboard.Web.Server {
    public delegate UserCredentials DashboardSessionGetUserCredentialsHandler(DashboardServerSession session, string providerKey, string serverName, string database);
}
