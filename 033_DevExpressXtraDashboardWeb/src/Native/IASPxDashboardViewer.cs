/*
 * Viewer members that item controls use: item data by name, callback status, render helper and
 * client instance name.
 */
namespace DevExpress.XtraDashboard.Web.Native {
    public interface IASPxDashboardViewer {
        XtraDashboard.Web.Server.DashboardServerData GetDashboardItemData(string itemName);
        bool IsViewerCallback { get; }
        XtraDashboard.Web.Rendering.DashboardRenderHelper RenderHelper { get; }
        string ClientInstanceName { get; }
    }
}
