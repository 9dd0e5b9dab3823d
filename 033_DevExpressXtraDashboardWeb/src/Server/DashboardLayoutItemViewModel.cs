/*
 * Position and name of one dashboard item in the layout; DashboardServerSession.GetLayoutItems
 * fills it from the dashboard's layout items.
 */
namespace DevExpress.XtraDashboard.Web.Server {
    public class DashboardLayoutItemViewModel : IDashboardLayoutItemViewModel {
        public double Left { get; set; }
        public double Top { get; set; }
        public double Right { get; set; }
        public double Bottom { get; set; }
        public string Name { get; set; }
    }
}
