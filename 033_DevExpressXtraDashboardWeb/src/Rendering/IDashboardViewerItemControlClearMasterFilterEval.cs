/*
 * Lets an item control supply an eval string related to clearing its master filter.
 */
namespace DevExpress.XtraDashboard.Web.Rendering {
    public interface IDashboardViewerItemControlClearMasterFilterEval {
        string GetCallbackEval();
    }
}
