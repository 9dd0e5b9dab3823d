/*
 * Lets an item control supply its own result object for the callback response.
 */
namespace DevExpress.XtraDashboard.Web.Rendering {
    public interface IDashboardViewerItemControlCallbackResult {
        object GetCallbackResult();
    }
}
