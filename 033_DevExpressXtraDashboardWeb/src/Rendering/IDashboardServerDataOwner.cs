/*
 * A delegate returning a row's selected values by index, and an interface exposing server data.
 */
namespace DevExpress.XtraDashboard.Web.Rendering {
    public delegate object GetDashboardRowSelectedValues(int rowIndex);
    public interface IDashboardServerDataOwner {
        XtraDashboard.Web.Server.DashboardServerData Data { get; }
    }
}
