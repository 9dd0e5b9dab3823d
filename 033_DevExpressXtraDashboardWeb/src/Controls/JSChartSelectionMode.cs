/*
 * Modes for selecting points in client charts: none, every point of a series, or every point
 * sharing an argument.
 */
namespace DevExpress.XtraDashboard.Web.Controls {
    public enum JSChartSelectionMode {
        None,
        AllSeriesPoints,
        AllArgumentPoints
    }
}
