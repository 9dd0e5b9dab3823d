/*
 * Server-side chart control for a chart dashboard item. The constructor looks up the item's data
 * by name and binds its data source. InitControl derives selection and hover modes from the view
 * model. FillChartDataSourceAndSeries creates a ChartDataCreator, which the argument overrides use
 * in place of the base logic, and records whether the argument axis is discrete. InitProperties
 * turns the view model into client chart options and a point-click script. The explicit interface
 * members return the full script for callbacks, a clear-selection script, and the item data.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Data;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web.Internal;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.XtraDashboard.Web.Rendering;
using DevExpress.XtraDashboard.Web.Server;
using DevExpress.Web.ASPxClasses.Internal;
using System;
using System.Threading;

namespace DevExpress.XtraDashboard.Web.Controls {
    [ToolboxItem(false)]
    public class ASPxDashboardChartControl : ASPxJSChartControl, IDashboardViewerItemControlCallbackEval, IDashboardViewerItemControlClearMasterFilterEval, IDashboardServerDataOwner {
        readonly IASPxDashboardViewer viewer;
        readonly ChartDashboardItemViewModel viewModel;
        readonly ChartArgumentViewModel argumentViewModel;
        readonly DashboardServerData data;
        /// <summary>
        /// Stays null until FillChartDataSourceAndSeries runs; while it is null, the argument
        /// overrides fall back to the base implementation.
        /// </summary>
        ChartDataCreator dataCreator;
        /// <summary>
        /// Stays false until FillChartDataSourceAndSeries sets it, and a false value yields a
        /// continuous argument axis.
        /// </summary>
        bool isDiscreteArgument;
        protected override string[] TagDataMembers { get { return viewModel.SelectionDataMembers; } }
        protected override List<JSChartSeriesInfo> SeriesInfo { get { return DashboardChartHelper.GetSeriesInfo(Thread.CurrentThread.CurrentCulture, viewModel.Panes); } }
        protected override bool HasArgument { get { return dataCreator != null && dataCreator.HasArguments; } }
        /// <summary>
        /// True only when every value format of every series in every pane is a percent numeric
        /// format. A series with null ValueFormats or any non-percent format makes it false. With
        /// no panes or no series the loops never run, so it is true.
        /// </summary>
        bool OnlyPercentValues {
            get {
                foreach(ChartPaneViewModel paneViewModel in viewModel.Panes)
                    foreach(ChartSeriesViewModel seriesViewModel in paneViewModel.Series) {
                        if(seriesViewModel.ValueFormats == null)
                            return false;
                        foreach(ValueFormatViewModel valueFormat in seriesViewModel.ValueFormats)
                            if(valueFormat.NumericFormat == null || valueFormat.NumericFormat.FormatType != NumericFormatType.Percent)
                            return false;
                    }
                return true;
            }
        }
        /// <summary>
        /// When viewModel is null, data, argumentViewModel and DataSource are left unset.
        /// </summary>
        public ASPxDashboardChartControl(IASPxDashboardViewer viewer, ChartDashboardItemViewModel viewModel) : base() {
            this.viewer = viewer;
            this.viewModel = viewModel;
            if(viewModel != null) {
                data = viewer.GetDashboardItemData(viewModel.Name);
                argumentViewModel = viewModel.Argument;
                DataSource = data.DataSource;
            }
            UseClientCulture = true;
        }
        protected override void InitControl() {
            base.InitControl();
            Rotated = viewModel.Rotated;
            SelectionMode = JSChartSelectionMode.None;
            // Selection is enabled only if the item can drill down or set a master filter;
            // otherwise the mode is None whatever the view model asks.
            JSChartSelectionMode selectionMode = (viewModel.CanPerformDrillDown || viewModel.CanSetMasterFilter) ? GetJSChartSelectionMode(viewModel.SelectionMode) : JSChartSelectionMode.None;
            SelectionMode = selectionMode;
            // Hover uses the same mode as selection.
            HoverMode = selectionMode;
        }
        protected override void InitProperties(JSValues values) {
            base.InitProperties(values);
            // The value axis uses the percent format with an automatic unit only when
            // OnlyPercentValues holds; otherwise it uses the default numeric format.
            values["valueAxis.label.format"] = OnlyPercentValues ? new JSClientNumericFormat("percent") { Unit = "auto" } : JSClientNumericFormat.DefaultJSClientNumericFormat;
            values["argumentAxis.label.overlappingBehavior.mode"] = "stagger";
            if(isDiscreteArgument) {
                values["argumentAxis.type"] = "discrete";
            } else {
                values["argumentAxis.type"] = "continuous";
                // A continuous axis takes its label format from the first argument component, and
                // only when at least one component exists.
                if((viewModel.Argument != null) && (viewModel.Argument.Components.Count > 0))
                    values["argumentAxis.label.format"] = DashboardFormatToJSFormat.ToJS(viewModel.Argument.Components[0].Format);
            }
            // Animation is turned off when the chart is rendered during a viewer callback.
            if (viewer.IsViewerCallback)
                values["animation.enabled"] = false;
            values["margin.top"] = 10;
            values["margin.right"] = 22;
            values["margin.bottom"] = 22;
            values["margin.left"] = 22;
            values["legend.layout"] = "vertical";
            values["legend.verticalAlignment"] = "top";
            values["legend.horizontalAlignment"] = "center";
            // One legend row per four series of the first pane, rounded up: 9 series give 3 rows.
            // With no panes the count is 1.
            values["legend.rowCount"] = viewModel.Panes.Count > 0 ? Math.Ceiling(viewModel.Panes[0].Series.Count / 4.0) : 1.0;
            values["commonSeriesSettings.point.visible"] = false;
            if(!viewModel.LegendVisible) {
                values["legend.visible"] = false;
            }
            // When hovering highlights all points of an argument, legend hovering is disabled.
            if(HoverMode == JSChartSelectionMode.AllArgumentPoints) {
                values["legend.hoverMode"] = "none";
            }
            if(viewModel.CanSetMasterFilter || viewModel.CanPerformDrillDown) {
                if(viewModel.SelectionMode != ChartSelectionModeViewModel.None) {
                    // AllArgumentPoints selects and tags single points, while the other mode works
                    // on whole series.
                    string tagField = viewModel.SelectionMode == ChartSelectionModeViewModel.AllArgumentPoints ? "point.tag" : "point.series.tag";
                    string select = viewModel.SelectionMode == ChartSelectionModeViewModel.AllArgumentPoints ? "point.select();" : "point.series.select();";
                    // The tag field is inserted without quotes, so the client evaluates point.tag
                    // or point.series.tag and passes its value to aspxDBVSelect.
                    values["pointClick"] = new JSONScriptValue(string.Format("function(point) {{ {0} aspxDBVSelect('{1}', '{2}', {3}, {4}, {5}, {6});}}", select, ClientID, viewModel.Name, HtmlConvertor.ToJSON(viewModel.CanPerformDrillDown), HtmlConvertor.ToJSON(viewModel.CanSetMasterFilter), HtmlConvertor.ToJSON(viewModel.Context), tagField)); 
                }
            }
        }
        /// <summary>
        /// Restores the stored selection on the client once initialisation is done. It selects
        /// points or series by the selected values; with no selection mode or no selected values it
        /// defers to the base script.
        /// </summary>
        protected override string OnAfterInitializationScript() {
            if(viewModel.SelectionMode != ChartSelectionModeViewModel.None && data.SelectedValues != null && data.SelectedValues.Length > 0) {
                if(viewModel.SelectionMode == ChartSelectionModeViewModel.AllArgumentPoints) {
                    return "aspxDBVChartSelectPoints(" + GetClientJSControl() + "," + HtmlConvertor.ToJSON(data.SelectedValues) + ");";
                }
                return "aspxDBVChartSelectSeries(" + GetClientJSControl() + "," + HtmlConvertor.ToJSON(data.SelectedValues) + ");";
            }
            return base.OnAfterInitializationScript();
        }
        protected override bool IsQualitativeArgument(ListSourceDataController listSource) {
            return dataCreator != null ? dataCreator.IsQualitativeArgument : base.IsQualitativeArgument(listSource);
        }
        protected override object GetArgument(ListSourceDataController listSource, int rowIndex) {
            return dataCreator != null ? dataCreator.CreateArgument(rowIndex) : base.GetArgument(listSource, rowIndex);
        }
        /// <summary>
        /// The creator is built before the base fill, so any GetArgument or IsQualitativeArgument
        /// call made during that fill already uses it. The discrete-axis flag is computed
        /// afterwards from the same creator.
        /// </summary>
        protected override void FillChartDataSourceAndSeries(ListSourceDataController listSource) {
            dataCreator = new ChartDataCreator(listSource, argumentViewModel);
            base.FillChartDataSourceAndSeries(listSource);
            isDiscreteArgument = IsQualitativeArgument(listSource);
        }
        /// <summary>
        /// Any value not listed maps to None.
        /// </summary>
        JSChartSelectionMode GetJSChartSelectionMode(ChartSelectionModeViewModel selectionMode) {
            switch(selectionMode) {
                case ChartSelectionModeViewModel.None:
                    return JSChartSelectionMode.None;
                case ChartSelectionModeViewModel.AllArgumentPoints:
                    return JSChartSelectionMode.AllArgumentPoints;
                case ChartSelectionModeViewModel.AllSeriesPoints:
                    return JSChartSelectionMode.AllSeriesPoints;
                default:
                    return JSChartSelectionMode.None;
            }
        }
        object IDashboardViewerItemControlCallbackEval.GetCallbackEval() {
            return GetJSScript();
        }
        /// <summary>
        /// Clears the client selection when the master filter is cleared.
        /// </summary>
        string IDashboardViewerItemControlClearMasterFilterEval.GetCallbackEval() {
            return GetClientJSControl() + ".clearSelection();";
        }
        DashboardServerData IDashboardServerDataOwner.Data { get { return data; } }
    }
}
