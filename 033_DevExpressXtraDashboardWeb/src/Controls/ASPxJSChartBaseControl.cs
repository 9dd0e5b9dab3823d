/*
 * Turns a bound list into the option arrays that a client-side chart widget takes: rows become
 * data points, series descriptions become series entries with column indices, and pane names
 * become a pane list. Before each script is built, OnBeforeGetJsScript clears the earlier results.
 * For a non-empty IList data source it then calls FillChartDataSourceAndSeries, which subclasses
 * steer by overriding SeriesInfo, TagDataMembers, GetArgument and the argument properties. The
 * three lists stay null when there is nothing to show.
 */
namespace DevExpress.XtraDashboard.Web.Controls {
	using System;
	using System.Collections.Generic;
	using System.Collections;
	using System.ComponentModel;
	using DevExpress.Web.ASPxClasses.Internal;
	using DevExpress.Web.ASPxClasses;
	using DevExpress.Data.Summary;
	using DevExpress.XtraDashboard.Web.Native;
	using DevExpress.Data;

	/// <summary>
	/// Describes one series. DataMembers names the columns the series reads, and a null array makes
	/// the fill step skip the series.
	/// </summary>
	public class JSChartSeriesInfo {
		JSChartSeriesType seriesType;
		string title;
		string paneName;
		string[] dataMembers;
		object tag;
		public JSChartSeriesType SeriesType { get { return seriesType; } set { seriesType = value; } }
		public string Title { get { return title; } set { title = value; } }
		public string PaneName { get { return paneName; } set { paneName = value; } }
		public string[] DataMembers { get { return dataMembers; } set { dataMembers = value; } }
		public object Tag { get { return tag; } set { tag = value; } }
	}

	[ToolboxItemAttribute(false)]
	public abstract class ASPxJSChartBaseControl : ASPxJSControl, IRequiresLoadPostDataControl {
		public const string ArgumentField = "argumentField";
		public const string ValueField = "valueField";
		const string defaultPaneName = "defaultPane";
		protected const JSChartSeriesType DefaultChartSeriesType = JSChartSeriesType.Area;

		List<object> chartDataSource;
		List<object> panes;
		List<object> series;

		/// <summary>
		/// A type is qualitative when it is neither numeric nor date/time, so string arguments are
		/// qualitative and int or DateTime ones are not.
		/// </summary>
		internal static bool IsQualitativeArgument(Type argumentType) {
			return !SummaryItemTypeHelper.IsNumericalType(argumentType) && !SummaryItemTypeHelper.IsDateTime(argumentType);
		}

		public string ArgumentFieldName {
			get { return GetStringProperty("ArgumentFieldName", string.Empty); }
			set { SetStringProperty("ArgumentFieldName", string.Empty, value); }
		}
		protected List<object> ChartDataSource { get { return chartDataSource; } }
		protected List<object> Panes { get { return panes; } }
		protected List<object> Series {
			get { return series; }
		}
		protected virtual bool HasArgument { get { return !string.IsNullOrEmpty(ArgumentFieldName); } }
		protected virtual string ArgumentDataMember { get { return ArgumentFieldName; } }
		protected virtual string[] TagDataMembers { get { return null; } }
		protected virtual List<JSChartSeriesInfo> SeriesInfo { get { return null; } }

		protected override string GetJSClassName() { return "dxChart"; }
		protected override void OnBeforeGetJsScript() {
			base.OnBeforeGetJsScript();
			// Cleared first so that a render with no list or no rows keeps no data from an earlier
			// render.
			chartDataSource = null;
			panes = null;
			series = null;

			IList baseList = DataSource as IList;
			if (baseList != null)
				using (ListSourceDataController listSource = new ListSourceDataController()) {
					listSource.ListSource = baseList;
					if (listSource.ListSourceRowCount > 0)
						FillChartDataSourceAndSeries(listSource);
				}
		}

		protected virtual bool IsQualitativeArgument(ListSourceDataController listSource) {
			return !HasArgument || IsQualitativeArgument(listSource.Columns[ArgumentFieldName].GetDataType());
		}
		protected virtual object GetArgument(ListSourceDataController listSource, int rowIndex) {
			return listSource.GetRowValue(rowIndex, ArgumentFieldName);
		}

		/// <summary>
		/// Expects SeriesInfo to return a list, so a subclass must override it.
		/// </summary>
		protected virtual void FillChartDataSourceAndSeries(ListSourceDataController listSource) {
			// Collects each distinct column name across all series in first-seen order, so a
			// member shared by two series is read once per row.
			List<string> dataMembers = new List<string>();
			foreach (JSChartSeriesInfo info in SeriesInfo) {
				if (info.DataMembers == null)
					continue;
				foreach (string dataMember in info.DataMembers) {
					if (!dataMembers.Contains(dataMember))
						dataMembers.Add(dataMember);
				}
			}
			// Names that the list source doesn't have are dropped here and never read.
			List<DataColumnInfo> availableColumns = new List<DataColumnInfo>();
			foreach (string dataMember in dataMembers) {
				DataColumnInfo column = listSource.Columns[dataMember];
				if (column != null)
					availableColumns.Add(column);
			}
			int largeDataMemberCount = availableColumns.Count;
			// With no argument field or no existing value column, nothing is built and all three
			// lists stay null.
			if (HasArgument && largeDataMemberCount > 0) {
				int valuesCount = largeDataMemberCount + 1;
				string[] tagDataMembers = TagDataMembers;
				chartDataSource = new List<object>();
				int rowCount = listSource.ListSourceRowCount;
				for (int i = 0; i < rowCount; i++) {
					// Each row holds the value columns first and the argument last. With columns
					// Sales and Profit, values is [Sales, Profit, argument], which
					// ChartDataSourceItem names y0, y1 and x.
					object[] values = new object[valuesCount];
					for (int j = 0; j < largeDataMemberCount; j++)
						values[j] = listSource.GetRowValue(i, availableColumns[j]);
					values[largeDataMemberCount] = GetArgument(listSource, i);
					chartDataSource.Add(new ChartDataSourceItem(values, TagValuesProvider.GetTagValue(listSource, tagDataMembers, i)));
				}
				series = new List<object>();
				foreach (JSChartSeriesInfo info in SeriesInfo) {
					string[] currentDataMembers = info.DataMembers;
					if (currentDataMembers != null) {
						int seriesDataMemberCount = currentDataMembers.Length;
						// Maps each of the series' data members to its position in
						// availableColumns, or to -1 when that column was dropped. A series with
						// members [Profit] over columns [Sales, Profit] gets indices [1].
						int[] indices = new int[seriesDataMemberCount];
						for (int i = 0; i < seriesDataMemberCount; i++) {
							int index = -1;
							string dataMember = currentDataMembers[i];
							for (int j = 0; j < largeDataMemberCount; j++) {
								if (availableColumns[j].Name == dataMember) {
									index = j;
									break;
								}
							}
							indices[i] = index;
						}
						series.Add(new ChartSeriesItem(info, indices));
					}
				}
				// Gathers the distinct non-empty pane names and notes whether any series has no
				// pane.
				List<string> panesList = new List<string>();
				bool hasNoPane = false;
				foreach (ChartSeriesItem info in series) {
					string paneName = info.PaneName;
					bool isEmptyPaneName = string.IsNullOrEmpty(paneName);
					if (!isEmptyPaneName && !panesList.Contains(paneName))
						panesList.Add(paneName);
					hasNoPane = hasNoPane ? true : isEmptyPaneName;
				}
				int panesCount = panesList.Count;
				if (panesCount > 0) {
					// When named panes mix with unnamed series, the unnamed ones move into a
					// default pane placed first, so pane A plus an unnamed series gives
					// [defaultPane, A].
					if (hasNoPane) {
						panesCount++;
						panesList.Insert(0, defaultPaneName);
						foreach (ChartSeriesItem info in series) {
							if (string.IsNullOrEmpty(info.PaneName))
								info.PaneName = defaultPaneName;
						}
					}
				}
				// A single pane, for example every series in pane A, gets no pane list: the pane
				// names are cleared and panes stays null.
				if (panesCount == 1) {
					foreach (ChartSeriesItem info in series) {
						info.PaneName = string.Empty;
					}
				}
				else if (panesCount > 1) {
					// Two or more panes produce one ChartPaneItem per name, in list order.
					panes = new List<object>();
					foreach (string name in panesList) {
						panes.Add(new ChartPaneItem(name));
					}
				}
			}
		}
	}
}
