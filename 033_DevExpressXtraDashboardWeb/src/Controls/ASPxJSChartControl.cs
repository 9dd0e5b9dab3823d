/*
 * Base JavaScript chart control that stores rotation, selection mode and hover mode as properties
 * with defaults. InitProperties writes them, together with any panes, series and data source, into
 * the client option set. Selection and hover modes are translated to the client's mode strings.
 * Subclasses add their own options after calling the base InitProperties.
 */
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.XtraDashboard.Web.Controls {
    [ToolboxItem(false)]
    public class ASPxJSChartControl : ASPxJSChartBaseControl {
        /// <summary>
        /// Shared default for both SelectionMode and HoverMode.
        /// </summary>
        const JSChartSelectionMode DefaultSelectionMode = JSChartSelectionMode.None;
        [DefaultValue(false)]
        public bool Rotated {
            // Stored under the "Rotated" key, with false as the default.
            get { return GetBoolProperty("Rotated", false); }
            set { SetBoolProperty("Rotated", false, value); }
        }
        [DefaultValue(JSChartSelectionMode.None)]
        public JSChartSelectionMode SelectionMode {
            get { return (JSChartSelectionMode)GetEnumProperty("SelectionMode", DefaultSelectionMode); }
            set { SetEnumProperty("SelectionMode", DefaultSelectionMode, value); }
        }
        [DefaultValue(JSChartSelectionMode.None)]
        public JSChartSelectionMode HoverMode {
            get { return (JSChartSelectionMode)GetEnumProperty("HoverMode", DefaultSelectionMode); }
            set { SetEnumProperty("HoverMode", DefaultSelectionMode, value); }
        }
        protected override bool ShouldClearClientStateOnUpdate { get { return true; } }
        public ASPxJSChartControl() : base() {
        }
        protected override void InitProperties(JSValues values) {
            base.InitProperties(values);
            // Redrawing on resize is always switched off on the client.
            values["redrawOnResize"] = false;
            // The rotated option is sent only when it is true, so the client default applies
            // otherwise.
            if(Rotated)
                values["rotated"] = true;
            List<object> panes = Panes;
            // Panes, series and data source are sent only when they are non-null.
            if(panes != null)
                values["panes"] = panes;
            List<object> series = Series;
            if(series != null)
                values["series"] = series;
            List<object> dataSource = ChartDataSource;
            if(dataSource != null)
                values["dataSource"] = dataSource;
            values["commonSeriesSettings.selectionMode"] = GetSelectionMode(SelectionMode);
            values["commonSeriesSettings.hoverMode"] = GetSelectionMode(HoverMode);
        }
        /// <summary>
        /// Unknown modes, including None, become "none".
        /// </summary>
        string GetSelectionMode(JSChartSelectionMode selectionMode) {
            switch(selectionMode) {
                case JSChartSelectionMode.AllArgumentPoints:
                    return "allArgumentPoints";
                case JSChartSelectionMode.AllSeriesPoints:
                    return "allSeriesPoints";
                default:
                    return "none";
            }
        }
    }
}
