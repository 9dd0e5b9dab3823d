/*
 * Read-only edges of a dashboard layout item's position.
 */
namespace DevExpress.XtraDashboard.Web.Server {
    public interface IDashboardLayoutItemViewModel {
        double Left { get; }
        double Top { get; }
        double Right { get; }
        double Bottom { get; }
    }
}
