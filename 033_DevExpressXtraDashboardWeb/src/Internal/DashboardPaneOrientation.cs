/*
 * Orientation of a dashboard pane: horizontal or vertical.
 */
namespace DevExpress.XtraDashboard.Web.Internal {
    public enum DashboardPaneOrientation {
        Horizontal,
        Vertical
    }
}
