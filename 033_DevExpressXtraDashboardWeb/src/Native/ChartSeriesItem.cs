/*
 * Builds the client options for one chart series from a JSChartSeriesInfo. The argument field is
 * always "x", and each value field is "y" followed by a column index from seriesIndices, so the
 * data source rows must use the same column names.
 */
using DevExpress.Data;
using DevExpress.XtraDashboard.Web.Controls;

namespace DevExpress.XtraDashboard.Web.Native {
    public class ChartSeriesItem: JSValues {
        /// <summary>
        /// Returns null when no pane was set, because a missing key reads as null.
        /// </summary>
        public string PaneName { get { return (string)this["pane"]; } set { this["pane"] = value; } }
        /// <summary>
        /// The number of value slots depends on the type: range types use two, candlestick and
        /// stock use four, and every other type uses one. With indices {3, 4} a RangeBar gets
        /// rangeValue1Field "y3" and rangeValue2Field "y4". The pane and name are set only when
        /// they are not empty.
        /// </summary>
        public ChartSeriesItem(JSChartSeriesInfo seriesInfo, int[] seriesIndices) {
            JSChartSeriesType seriesType = seriesInfo.SeriesType;
            this["type"] = seriesType;
            string paneName = seriesInfo.PaneName;
            if(!string.IsNullOrEmpty(paneName))
                PaneName = paneName;
            string title = seriesInfo.Title;
            if(!string.IsNullOrEmpty(title))
                this["name"] = title;
            this["argumentField"] = "x";
            switch(seriesType) {
                case JSChartSeriesType.RangeArea:
                case JSChartSeriesType.RangeBar:
                    SetValueField(seriesIndices, 0, "rangeValue1Field");
                    SetValueField(seriesIndices, 1, "rangeValue2Field");
                    break;
                case JSChartSeriesType.CandleStick:
                case JSChartSeriesType.Stock:
                    SetValueField(seriesIndices, 0, "openValueField");
                    SetValueField(seriesIndices, 1, "highValueField");
                    SetValueField(seriesIndices, 2, "lowValueField");
                    SetValueField(seriesIndices, 3, "closeValueField");
                    break;
                default:
                    SetValueField(seriesIndices, 0, "valueField");
                    break;
            }
            if(seriesInfo.Tag != null)
                this["tag"] = seriesInfo.Tag;
        }

        /// <summary>
        /// An index outside the array is skipped, so a short indices array leaves the later fields
        /// unset.
        /// </summary>
        void SetValueField(int[] seriesIndices, int index, string name) {
            if(index >= 0 && index < seriesIndices.Length)
                this[name] = "y" + seriesIndices[index];
        }
    }
}
