/*
 * Lets an item control supply an extra eval payload for its callback response.
 */
namespace DevExpress.XtraDashboard.Web.Rendering {
    public interface IDashboardViewerItemControlCallbackEval {
        object GetCallbackEval();
    }
}
