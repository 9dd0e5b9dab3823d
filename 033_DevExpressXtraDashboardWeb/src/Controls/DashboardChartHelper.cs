/*
 * Turns chart series view models into flat JSChartSeriesInfo descriptors for the client chart.
 * GetSeriesType maps each server series kind onto a client series type. Several kinds collapse
 * into one client type, and unknown kinds fall back to Area. The pane overload of GetSeriesInfo
 * walks panes in order and gives pane names only when there is more than one pane. Each series
 * then gets its data members, pane name, mapped type and title appended to a single list. The
 * title comes from formatted selection values when the series has them, and from the series name
 * otherwise.
 */
namespace DevExpress.XtraDashboard.Web.Controls {
	using System.Collections.Generic;
	using DevExpress.DashboardCommon.ViewModel;
	using DevExpress.DashboardCommon;
	using DevExpress.XtraDashboard.Web.Native;
	using System.Globalization;
	using DevExpress.DashboardCommon.Native;
	using System.Collections;

	public static class DashboardChartHelper {
		/// <summary>
		/// The default branch of GetSeriesType returns Area directly rather than reading this
		/// constant, so changing the constant alone does not change that fallback.
		/// </summary>
		public const JSChartSeriesType DefaultChartSeriesType = JSChartSeriesType.Area;
		public static JSChartSeriesType GetSeriesType(ChartSeriesViewModelType viewSeriesType) {
			switch (viewSeriesType) {
				case ChartSeriesViewModelType.SideBySideBar:
					return JSChartSeriesType.Bar;
				case ChartSeriesViewModelType.StackedBar:
					return JSChartSeriesType.StackedBar;
				case ChartSeriesViewModelType.FullStackedBar:
					return JSChartSeriesType.FullStackedBar;
				case ChartSeriesViewModelType.Point:
					return JSChartSeriesType.Scatter;
				case ChartSeriesViewModelType.SideBySideLine:
					return JSChartSeriesType.Line;
				case ChartSeriesViewModelType.StackedLine:
					return JSChartSeriesType.StackedLine;
				case ChartSeriesViewModelType.FullStackedLine:
					return JSChartSeriesType.FullStackedLine;
				// Step lines have no separate client type here and render as plain lines. StepArea
				// below is handled the same way and maps to Area.
				case ChartSeriesViewModelType.StepLine:
					return JSChartSeriesType.Line;
				case ChartSeriesViewModelType.Spline:
					return JSChartSeriesType.Spline;
				case ChartSeriesViewModelType.Area:
					return JSChartSeriesType.Area;
				case ChartSeriesViewModelType.StackedArea:
					return JSChartSeriesType.StackedArea;
				case ChartSeriesViewModelType.FullStackedArea:
					return JSChartSeriesType.FullStackedArea;
				case ChartSeriesViewModelType.StepArea:
					return JSChartSeriesType.Area;
				case ChartSeriesViewModelType.SplineArea:
					return JSChartSeriesType.SplineArea;
				// Both stacked and full-stacked spline areas map to plain SplineArea, so the
				// client receives no stacking mode for them.
				case ChartSeriesViewModelType.StackedSplineArea:
					return JSChartSeriesType.SplineArea;
				case ChartSeriesViewModelType.FullStackedSplineArea:
					return JSChartSeriesType.SplineArea;
				case ChartSeriesViewModelType.RangeBar:
					return JSChartSeriesType.RangeBar;
				case ChartSeriesViewModelType.RangeArea:
					return JSChartSeriesType.RangeArea;
				case ChartSeriesViewModelType.CandleStick:
					return JSChartSeriesType.CandleStick;
				case ChartSeriesViewModelType.Stock:
					return JSChartSeriesType.Stock;
				case ChartSeriesViewModelType.Doughnut:
					return JSChartSeriesType.Doughnut;
				case ChartSeriesViewModelType.Pie:
					return JSChartSeriesType.Pie;
				// HighLowClose shares the Stock client type with Stock series.
				case ChartSeriesViewModelType.HighLowClose:
					return JSChartSeriesType.Stock;
				default: 
					return JSChartSeriesType.Area;
			}
		}
		public static List<JSChartSeriesInfo> GetSeriesInfo(CultureInfo culture, IList<ChartPaneViewModel> panes) {
			List<JSChartSeriesInfo> result = new List<JSChartSeriesInfo>();
			FillSeriesInfo(culture, panes, result);
			return result;
		}
		public static List<JSChartSeriesInfo> GetSeriesInfo(CultureInfo culture, IList<ChartSeriesViewModel> seriesList) {
			List<JSChartSeriesInfo> result = new List<JSChartSeriesInfo>();
			FillSeriesInfo(culture, seriesList, result, string.Empty);
			return result;
		}
		/// <summary>
		/// Pane names are 1-based and are assigned only when there are two or more panes. Three
		/// panes yield "pane1", "pane2" and "pane3", while a single pane yields an empty name for
		/// all of its series. All series from every pane are appended to the same list in pane
		/// order.
		/// </summary>
		static void FillSeriesInfo(CultureInfo culture, IList<ChartPaneViewModel> panes, List<JSChartSeriesInfo> list) {
			int index = 0;
			int paneCount = panes.Count;
			foreach (ChartPaneViewModel pane in panes) {
				index++;
				string paneName = paneCount > 1 ? "pane" + index.ToString() : string.Empty;
				// The pane's series are copied into a List so they can be passed to the
				// IList-based overload that does the per-series work.
				List<ChartSeriesViewModel> seriesList = new List<ChartSeriesViewModel>();
				foreach (ChartSeriesViewModel series in pane.Series) {
					seriesList.Add(series);
				}
				FillSeriesInfo(culture, seriesList, list, paneName);
			}
		}
		static void FillSeriesInfo(CultureInfo culture, IList<ChartSeriesViewModel> seriesList, List<JSChartSeriesInfo> list, string paneName) {
			foreach (ChartSeriesViewModel seria in seriesList) {
				JSChartSeriesInfo info = new JSChartSeriesInfo();
				info.DataMembers = seria.DataMembers;
				info.PaneName = paneName;
				info.SeriesType = GetSeriesType(seria.SeriesType);
				// When SelectionValues is null, Tag is left unset and the title falls back to the
				// series name. Otherwise the tag is derived from the values, and the title is
				// formatted from those values using the series' own value formats and the given
				// culture.
				IList values = seria.SelectionValues;
				if (values != null)
					info.Tag = TagValuesProvider.GetTagValue(values);
				info.Title = values == null ? 
					seria.Name : new ElementTitleFormatter(culture, seria.SelectionValues, seria.SelectionValueFormats).Title;
				list.Add(info);
			}
		}
	}
}
