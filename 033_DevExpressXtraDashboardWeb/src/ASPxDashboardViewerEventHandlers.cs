/*
 * Delegates for the dashboard viewer's data-loading and user-credentials events, each receiving
 * the sender and typed event arguments.
 */
namespace DevExpress.XtraDashboard.Web {
    public delegate void ASPxDashboardViewerDataLoadingEventHandler(object sender, ASPxDashboardViewerDataLoadingEventArgs e);
    public delegate void ASPxDashboardViewerGetUserCredentialsHandler(object sender, ASPxDashboardViewerGetUserCredentialsEventArgs e);
}
