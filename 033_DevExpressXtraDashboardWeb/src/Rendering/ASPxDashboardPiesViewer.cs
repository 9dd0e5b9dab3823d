/*
 * Renders a pie dashboard item as a client "pieChart" widget that shows one pie per view model
 * series. OnBeforeGetJsScript builds the pieSeries list, and InitProperties then hands that list
 * to the widget as its dataSource, so InitProperties relies on the build having run first. Each
 * pie's rows come from the item's server data. The argument comes from a ChartDataCreator, the
 * value from the series' first data member, and the tag from the selection data members. In Single
 * selection mode a whole pie carries the selection; in Many mode a point click selects points on
 * the client and notifies the viewer.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.Web;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.Data;
using DevExpress.DashboardCommon;

namespace DevExpress.XtraDashboard.Web.Rendering {
	[System.ComponentModel.ToolboxItem(false)]
	public class ASPxDashboardPiesViewer : ASPxDashboardWidgetsViewer {
		readonly PieDashboardItemViewModel viewModel;
		/// <summary>
		/// Null until OnBeforeGetJsScript fills it; it holds one JSValues per series.
		/// </summary>
		IList pieSeries;

		protected override bool IsItemSelectionEnabled { get { return viewModel.SelectionMode == ChartSelectionModeViewModel.Single; } }
		protected override string WidgetType { get { return "pieChart"; } }
		/// <summary>
		/// Also decides the item proportions in InitProperties.
		/// </summary>
		bool LabelsVisibility { get { return viewModel.LabelContentType != PieValueType.None; } }

		public ASPxDashboardPiesViewer(IASPxDashboardViewer viewer, PieDashboardItemViewModel viewModel)
			: base(viewer, viewModel, viewModel.ContentDescription) {
			this.viewModel = viewModel;
		}
		protected override void OnBeforeGetJsScript() {
			base.OnBeforeGetJsScript();
			bool labelVisible = LabelsVisibility;
			bool isTooltipVisible = viewModel.TooltipContentType != PieValueType.None;
			// Replaced on each call, so repeated script generation doesn't accumulate pies.
			pieSeries = new List<JSValues>();
			foreach (ChartSeriesViewModel serie in viewModel.Series) {
				JSValues valuesSeries = new JSValues();
				var seriesData = new List<JSValues>();
				// The single entry in seriesData carries this pie's series settings and, further
				// down, its data rows.
				JSValues point = new JSValues();
				seriesData.Add(point);
				IList selectionValues = serie.SelectionValues;
				// In Single mode the pie itself is the selectable unit. It is tagged with its
				// selection values and marked selected when those values equal Data.SelectedValues
				// while clearing the master filter is enabled.
				if (viewModel.SelectionMode == ChartSelectionModeViewModel.Single) {
					if (viewModel.CanSetMasterFilter || viewModel.CanPerformDrillDown)
						valuesSeries["tag"] = TagValuesProvider.GetTagValue(selectionValues);
					if (viewModel.ClearMasterFilterState == ButtonState.Enabled && AreListsEqual(selectionValues, Data.SelectedValues))
						valuesSeries["isSelected"] = true;
				}
				// Falls back to the series name when there are no selection values; otherwise the
				// title is formatted from those values and their formats in the current culture.
				valuesSeries["title.text"] = selectionValues == null ? serie.Name : new ElementTitleFormatter(System.Threading.Thread.CurrentThread.CurrentCulture, serie.SelectionValues, serie.SelectionValueFormats).Title;
				valuesSeries["title.font.size"] = 18;
				valuesSeries["series"] = seriesData;
				valuesSeries["legend.visible"] = false;
				valuesSeries["tooltip.enabled"] = isTooltipVisible;
				if(isTooltipVisible) {
					// Only the first value format is applied to the tooltip.
					if(serie.ValueFormats != null && serie.ValueFormats.Count > 0) {
						valuesSeries["tooltip.format"] = DashboardFormatToJSFormat.ToJS(serie.ValueFormats[0]);
					}
					valuesSeries["tooltip.customizeText"] = GetFormatLabelFunction(viewModel.TooltipContentType);
					valuesSeries["tooltip.font.size"] = 14;
				}
				point["label.visible"] = labelVisible;
				if (labelVisible) {
					point["label.connector.visible"] = true;
					point["label.connector.width"] = 1;
					// As with the tooltip, only the first value format applies to labels.
					if (serie.ValueFormats != null && serie.ValueFormats.Count > 0)
					{
						point["label.format"] = DashboardFormatToJSFormat.ToJS(serie.ValueFormats[0]);
					}
					point["label.customizeText"] = GetFormatLabelFunction(viewModel.LabelContentType);
				}
				// These keys match the "x" and "y" entries written into each data row below.
				point["argumentField"] = "x";
				point["valueField"] = "y";
				point["point.visible"] = true;
				if (viewModel.PieType == PieType.Donut)
					point["type"] = "doughnut";
				string[] dataMembers = serie.DataMembers;
				// A series without data members gets no "data" entry at all.
				if (dataMembers.Length > 0) {
					string valueMember = dataMembers[0];
					var data = new List<JSValues>();
					// The controller wraps the item's data source as an IList and is disposed as
					// soon as the rows are copied out.
					using(ListSourceDataController dataController = new ListSourceDataController()) {
						dataController.ListSource = Data.DataSource as IList;
						string[] selector = viewModel.SelectionDataMembers;
						ChartDataCreator dataCreator = new ChartDataCreator(dataController, viewModel.Argument);
						int rowCount = dataController.ListSourceRowCount;
						for(int i = 0; i < rowCount; i++) {
							JSValues p = new JSValues();
							p["x"] = dataCreator.CreateArgument(i);
							p["y"] = dataController.GetRowValue(i, valueMember);
							// The per-row tag from the selection data members is what the click
							// handler receives as point.tag.
							p["tag"] = TagValuesProvider.GetTagValue(dataController, selector, i);
							data.Add(p);
						}
					}
					point["data"] = data;
				}
				// Per-point clicking is wired only in Many mode and only when the item can set a
				// master filter or drill down.
				bool clickHandlerNeeded = viewModel.SelectionMode == ChartSelectionModeViewModel.Many && (viewModel.CanSetMasterFilter || viewModel.CanPerformDrillDown);
				if (clickHandlerNeeded) {
					// The handler first updates point selection on the client, then calls
					// aspxDBVSelect with the drill-down and master-filter flags, the context and
					// the clicked point's tag.
					valuesSeries["pointClick"] = new JSONScriptValue(string.Format("function(point) {{ aspxDBVPiesViewerSelectPoints({0}, point.tag); aspxDBVSelect('{1}', '{2}', {3}, {4}, {5}, point.tag); }}", GetClientJSControl(), ClientID, viewModel.Name, HtmlConvertor.ToJSON(viewModel.CanPerformDrillDown), HtmlConvertor.ToJSON(viewModel.CanSetMasterFilter), HtmlConvertor.ToJSON(viewModel.Context)));
				}
				// Selection and hover modes follow the handler, so pies without one show no point
				// interaction.
				valuesSeries["commonSeriesSettings.selectionMode"] = clickHandlerNeeded ? "allArgumentPoints" : "none";
				valuesSeries["commonSeriesSettings.hoverMode"] = clickHandlerNeeded ? "allArgumentPoints" : "none";
				pieSeries.Add(valuesSeries);
			}
		}
		protected override void InitProperties(DevExpress.XtraDashboard.Web.Controls.JSValues values) {
			base.InitProperties(values);
			values["dataSource"] = pieSeries;
			values["itemOptions.minSize.width"] = 200;
			values["itemOptions.minSize.height"] = 200;
			// 0.75 when labels are visible, 1.0 when they are hidden.
			values["itemOptions.proportions"] = LabelsVisibility ? 0.75 : 1.0;
		}
		protected override string GetClearSelectionScript() {
			// Many mode clears point selection on the client; Single mode uses the base clearing
			// script.
			if(viewModel.SelectionMode == ChartSelectionModeViewModel.Many)
				return "aspxDBVPiesViewerClearPointsSelection(" + GetClientJSControl() + ")";
			return base.GetClearSelectionScript();
		}
		JSONScriptValue GetFormatLabelFunction(PieValueType valueType) {
			// Embeds the PieValueType member's name as a JavaScript string literal for
			// aspxDBVFormatPieLabel.
			return new JSONScriptValue(string.Format("function(e) {{ return aspxDBVFormatPieLabel(e, '{0}'); }}", Enum.GetName(typeof(PieValueType), valueType)));
		}
	}
}
