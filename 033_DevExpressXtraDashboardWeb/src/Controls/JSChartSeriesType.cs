/*
 * Series kinds available to client charts, covering line, area, bar, spline, scatter, financial,
 * range and pie variants, including stacked and full-stacked forms.
 */
namespace DevExpress.XtraDashboard.Web.Controls {
    public enum JSChartSeriesType {
        Line,
        StackedLine,
        FullStackedLine,
        Area,
        StackedArea,
        FullStackedArea,
        Bar,
        StackedBar,
        FullStackedBar,
        Spline,
        SplineArea,
        Scatter,
        CandleStick,
        Stock,
        RangeArea,
        RangeBar,
        Pie,
        Doughnut
    }
}
