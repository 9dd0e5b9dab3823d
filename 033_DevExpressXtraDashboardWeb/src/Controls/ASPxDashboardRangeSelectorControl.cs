/*
 * Builds the client-side range selector for a range filter dashboard item, using the viewer's
 * server data for that item and the series from its view model. FillChartDataSourceAndSeries
 * creates a ChartDataCreator before the base fill runs. From then on, argument,
 * qualitative-argument and argument-member queries are answered by that creator, and before then
 * they fall back to the base control. The selected range spans the first and last data rows. When
 * the user changes the range, the generated script reports it to the viewer through aspxDBVSelect
 * with the item's name and context.
 */
using System.Collections;
using System.Collections.Generic;
using System.Text;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Data;
using DevExpress.Data.Filtering;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.Web;
using System.ComponentModel;
using System.Threading;
using DevExpress.Web.ASPxClasses;
using System.Web.UI;

namespace DevExpress.XtraDashboard.Web.Controls {
	[ToolboxItem(false)]
	public class ASPxDashboardRangeSelectorControl : ASPxJSRangeSelectorControl, Rendering.IDashboardViewerItemControlCallbackEval {
		readonly RangeFilterDashboardItemViewModel viewModel;
		/// <summary>
		/// Stays null until FillChartDataSourceAndSeries runs; every override checks it before use.
		/// </summary>
		ChartDataCreator dataCreator;
		/// <summary>
		/// Rebuilt on each read from the view model's series, formatted with the current thread's
		/// culture.
		/// </summary>
		protected override List<JSChartSeriesInfo> SeriesInfo { get { return DashboardChartHelper.GetSeriesInfo(System.Threading.Thread.CurrentThread.CurrentCulture, viewModel.Series); } }
		protected override string ArgumentDataMember {
			get { return dataCreator != null ? dataCreator.SingleArgumentDataMember : base.ArgumentDataMember; }
		}
		protected override bool HasArgument {
			// Reports false until the data creator exists, whereas ArgumentDataMember defers to
			// the base instead.
			get { return dataCreator != null && dataCreator.HasArguments; }
		}
		public ASPxDashboardRangeSelectorControl(IASPxDashboardViewer viewer, RangeFilterDashboardItemViewModel viewModel)
			: base() {
			this.viewModel = viewModel;
			if(viewModel != null) {
				DataSource = viewer.GetDashboardItemData(viewModel.Name).DataSource;
				IList<ChartSeriesViewModel> series = viewModel.Series;
				// With several series, only series[0] decides the chart type.
				if(series != null && series.Count > 0)
					ChartSeriesType = DashboardChartHelper.GetSeriesType(series[0].SeriesType);
			}
			UseClientCulture = true;
		}
		protected override bool IsQualitativeArgument(ListSourceDataController listSource) {
			if(dataCreator != null)
				return dataCreator.IsQualitativeArgument;
			return base.IsQualitativeArgument(listSource);
		}
		protected override object GetArgument(ListSourceDataController listSource, int rowIndex) {
			if(dataCreator != null)
				return dataCreator.CreateArgument(rowIndex);
			return base.GetArgument(listSource, rowIndex);
		}
		protected override void FillChartDataSourceAndSeries(ListSourceDataController listSource) {
			// Assigned before the base call, so any argument queries made during the base fill are
			// answered by this creator.
			dataCreator = new ChartDataCreator(listSource, viewModel.Argument);
			base.FillChartDataSourceAndSeries(listSource);
		}
		protected override MinMaxValues GetStartEndValuesFromDataSource(ListSourceDataController listSource, DataColumnInfo argumentColumn) {
			// Takes the argument values of row 0 and row ListSourceRowCount-1. With 12 rows, these
			// are rows 0 and 11, so the rows are expected to be ordered by argument.
			return new MinMaxValues(listSource.GetRowValue(0, argumentColumn), listSource.GetRowValue(listSource.ListSourceRowCount - 1, argumentColumn));
		}
		protected override void GetSelectedRangeChangedBody(StringBuilder sb) {
			base.GetSelectedRangeChangedBody(sb);
			// Runs after the base body and passes the item's name and its JSON context along with
			// the client variable data.
			sb.AppendLine(string.Format("aspxDBVSelect('{0}', '{1}', false, true, {2}, data);", ClientID, viewModel.Name, HtmlConvertor.ToJSON(viewModel.Context)));
		}
		protected override void InitProperties(JSValues values) {
			base.InitProperties(values);
			if(viewModel.Argument != null) {
				if(viewModel.Argument.Components.Count > 0) {
					// Only the first argument component's format is used, and it is shared by the
					// scale labels and the slider marker.
					values["scale.label.format"] = Rendering.DashboardFormatToJSFormat.ToJS(viewModel.Argument.Components[0].Format);
					values["sliderMarker.format"] = values["scale.label.format"];
				}
			}

			values["margin.top"] = 10;
			values["margin.bottom"] = 15;
		}
		object Rendering.IDashboardViewerItemControlCallbackEval.GetCallbackEval() {
			// A callback re-evaluates the whole client script rather than a partial update.
			return GetJSScript();
		}
	}
}
