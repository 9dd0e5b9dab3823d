// Stand-in for the dashboard data engine: filters an item's source rows by the master filters and its drill-down path, groups and sums them, shapes each item's data.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using DevExpress.Data;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.Data;

namespace DevExpress.DashboardCommon.Native {
	public class DataEngineCore {
		internal static bool ValuesEqual(object a, object b) {
			if(object.Equals(a, b)) return true;
			if(a == null || b == null) return false;
			if(a is DateTime || b is DateTime) return false;
			if(a is IConvertible && b is IConvertible && !(a is string) && !(b is string)) {
				try { return Convert.ToDecimal(a) == Convert.ToDecimal(b); } catch { }
			}
			return false;
		}
		internal static int Compare(object a, object b) {
			if(a == null || b == null) return a == null ? (b == null ? 0 : -1) : 1;
			if(a is IConvertible && b is IConvertible && !(a is string) && !(b is string) && !(a is DateTime) && !(b is DateTime))
				return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b));
			return Comparer.Default.Compare(a, b);
		}
		// The item's source rows that pass the master filters of the other items and its own drill-down path.
		internal List<int> GetFilteredRows(DataDashboardItemBase item, ListSourceDataController source) {
			List<int> rows = new List<int>();
			for(int row = 0; row < source.ListSourceRowCount; row++)
				if(PassesFilters(item, source, row)) rows.Add(row);
			return rows;
		}
		bool PassesFilters(DataDashboardItemBase item, ListSourceDataController source, int row) {
			List<Dimension> drillDimensions = item is KpiDashboardItem ? item.SeriesDimensions : item.Dimensions;
			for(int i = 0; i < item.DrillDownValues.Count; i++)
				if(!ValuesEqual(GroupValue(source, row, drillDimensions[i]), item.DrillDownValues[i])) return false;
			if(item.IgnoreMasterFilters || item.Dashboard == null) return true;
			foreach(DashboardItem other in item.Dashboard.Items) {
				DataDashboardItemBase filter = other as DataDashboardItemBase;
				if(filter == null || filter == item || !filter.IsMasterFilter || filter.DataSource != item.DataSource) continue;
				List<Dimension> path = filter is KpiDashboardItem ? filter.SeriesDimensions : filter.Dimensions;
				for(int i = 0; i < filter.DrillDownValues.Count; i++)
					if(!ValuesEqual(GroupValue(source, row, path[i]), filter.DrillDownValues[i])) return false;
				IList selected = filter.MasterFilterValues;
				if(selected == null || selected.Count == 0) continue;
				List<Dimension> dimensions = filter.SelectionDimensions;
				if(filter is RangeFilterDashboardItem) {
					object value = GroupValue(source, row, dimensions[0]);
					if(Compare(value, selected[0]) < 0 || selected.Count > 1 && Compare(value, selected[1]) > 0) return false;
					continue;
				}
				for(int i = 0; i < dimensions.Count && i < selected.Count; i++)
					if(!ValuesEqual(GroupValue(source, row, dimensions[i]), selected[i])) return false;
			}
			return true;
		}
		internal static object GroupValue(ListSourceDataController source, int row, Dimension dimension) {
			return dimension.GroupValue(source.GetRowValue(row, dimension.DataMember));
		}
		// Groups rows by the dimensions in the order met (sorted by key) and summarizes each measure.
		internal List<DataGroup> Group(ListSourceDataController source, List<int> rows, List<Dimension> dimensions, List<Measure> measures) {
			List<DataGroup> groups = new List<DataGroup>();
			foreach(int row in rows) {
				object[] key = dimensions.Select(d => GroupValue(source, row, d)).ToArray();
				DataGroup group = groups.Find(g => KeysEqual(g.Key, key));
				if(group == null) groups.Add(group = new DataGroup(key));
				group.Rows.Add(row);
			}
			groups.Sort((a, b) => {
				for(int i = 0; i < a.Key.Length; i++) {
					int c = Compare(a.Key[i], b.Key[i]);
					if(c != 0) return c;
				}
				return 0;
			});
			foreach(DataGroup group in groups)
				foreach(Measure measure in measures)
					group.Values[measure.Name] = Summarize(source, group.Rows, measure);
			return groups;
		}
		internal static bool KeysEqual(object[] a, object[] b) {
			for(int i = 0; i < a.Length; i++)
				if(!ValuesEqual(a[i], b[i])) return false;
			return true;
		}
		internal static object Summarize(ListSourceDataController source, List<int> rows, Measure measure) {
			List<decimal> values = new List<decimal>();
			foreach(int row in rows) {
				object value = source.GetRowValue(row, measure.DataMember);
				if(value == null) continue;
				values.Add(measure.SummaryType == SummaryType.Count ? 1 : Convert.ToDecimal(value));
			}
			if(measure.SummaryType == SummaryType.Count) return (decimal)values.Count;
			if(values.Count == 0) return null;
			switch(measure.SummaryType) {
				case SummaryType.Average: return values.Average();
				case SummaryType.Min: return values.Min();
				case SummaryType.Max: return values.Max();
				default: return values.Sum();
			}
		}
	}
	internal class DataGroup {
		public DataGroup(object[] key) { Key = key; Rows = new List<int>(); Values = new Dictionary<string, object>(); }
		public object[] Key { get; private set; }
		public List<int> Rows { get; private set; }
		public Dictionary<string, object> Values { get; private set; }
	}

	// An item's actual data: its filtered rows grouped at the current drill level, shaped as the item's view model names the columns.
	public class DataEngine {
		readonly DataDashboardItemBase item;
		readonly DataEngineCore core;
		public DataEngine(DataDashboardItemBase item, DataEngineCore core) { this.item = item; this.core = core; }
		protected DataDashboardItemBase Item { get { return item; } }
		protected DataEngineCore Core { get { return core; } }
		internal ListSourceDataController CreateSource() {
			ListSourceDataController source = new ListSourceDataController();
			source.ListSource = item.DataSource == null ? null : item.DataSource.GetList();
			return source;
		}
		// The distinct value combinations of the series dimensions, in order.
		internal List<object[]> GetSeriesKeys() {
			ListSourceDataController source = CreateSource();
			return core.Group(source, core.GetFilteredRows(item, source), item.SeriesDimensions, new List<Measure>()).ConvertAll(g => g.Key);
		}
		internal static string SeriesColumn(string measure, int seriesIndex) { return measure + "_" + seriesIndex; }
		public virtual IEnumerable CreateActualData() {
			ListSourceDataController source = CreateSource();
			List<int> rows = core.GetFilteredRows(item, source);
			DataTable table = new DataTable(item.Name);
			if(item is KpiDashboardItem) FillKpi(table, source, rows, (KpiDashboardItem)item);
			else if(item is ChartDashboardItem || item is PieDashboardItem) FillSeries(table, source, rows);
			else FillFlat(table, source, rows);
			return table.DefaultView;
		}
		void AddDimensionColumns(DataTable table, ListSourceDataController source, List<Dimension> dimensions) {
			foreach(Dimension dimension in dimensions) {
				if(table.Columns.Contains(dimension.DataMember)) continue;
				DataColumnInfo column = source.Columns[dimension.DataMember];
				Type type = column == null ? typeof(object) : column.GetDataType();
				if(type == typeof(DateTime) && dimension.GroupInterval != DateTimeGroupInterval.None && dimension.GroupInterval != DateTimeGroupInterval.MonthYear
					&& dimension.GroupInterval != DateTimeGroupInterval.QuarterYear && dimension.GroupInterval != DateTimeGroupInterval.DayMonthYear) type = typeof(int);
				table.Columns.Add(dimension.DataMember, type);
			}
		}
		// Grid and range filter: a row a group, a column a dimension and a measure; grid deltas and bars besides.
		void FillFlat(DataTable table, ListSourceDataController source, List<int> rows) {
			List<Dimension> dimensions = item.LevelDimensions;
			AddDimensionColumns(table, source, dimensions);
			foreach(Measure measure in item.Measures) table.Columns.Add(measure.Name, typeof(decimal));
			GridDashboardItem grid = item as GridDashboardItem;
			if(grid != null) {
				foreach(KpiElement delta in grid.Deltas) {
					table.Columns.Add(delta.Caption, typeof(decimal));
					table.Columns.Add(delta.Caption + "_Indicator", typeof(IndicatorType));
					table.Columns.Add(delta.Caption + "_IsGood", typeof(bool));
				}
				foreach(Measure measure in item.Measures.Where(m => m.ShowBar)) {
					table.Columns.Add(measure.Name + "_Bar", typeof(double));
					table.Columns.Add(measure.Name + "_Zero", typeof(double));
				}
			}
			List<DataGroup> groups = core.Group(source, rows, dimensions, item.Measures);
			foreach(DataGroup group in groups) {
				DataRow row = table.NewRow();
				for(int i = 0; i < dimensions.Count; i++) row[dimensions[i].DataMember] = group.Key[i] ?? DBNull.Value;
				foreach(Measure measure in item.Measures) row[measure.Name] = group.Values[measure.Name] ?? DBNull.Value;
				if(grid != null)
					foreach(KpiElement delta in grid.Deltas) {
						decimal actual = ToDecimal(group.Values[delta.Actual]), target = ToDecimal(group.Values[delta.Target]);
						row[delta.Caption] = actual - target;
						row[delta.Caption + "_Indicator"] = Indicator(actual, target);
						row[delta.Caption + "_IsGood"] = actual >= target;
					}
				table.Rows.Add(row);
			}
			if(grid != null)
				foreach(Measure measure in item.Measures.Where(m => m.ShowBar)) {
					double min = Math.Min(0, groups.Select(g => (double)ToDecimal(g.Values[measure.Name])).DefaultIfEmpty(0).Min());
					double max = Math.Max(0, groups.Select(g => (double)ToDecimal(g.Values[measure.Name])).DefaultIfEmpty(0).Max());
					double span = max - min == 0 ? 1 : max - min;
					foreach(DataRow row in table.Rows) {
						row[measure.Name + "_Bar"] = ((double)ToDecimal(row[measure.Name]) - min) / span;
						row[measure.Name + "_Zero"] = -min / span;
					}
				}
		}
		// Chart and pie: a row an argument, a column a measure for each series value combination.
		void FillSeries(DataTable table, ListSourceDataController source, List<int> rows) {
			List<Dimension> arguments = item.LevelDimensions;
			AddDimensionColumns(table, source, arguments);
			List<object[]> seriesKeys = core.Group(source, rows, item.SeriesDimensions, new List<Measure>()).ConvertAll(g => g.Key);
			foreach(Measure measure in item.Measures)
				for(int s = 0; s < seriesKeys.Count; s++) table.Columns.Add(SeriesColumn(measure.Name, s), typeof(decimal));
			foreach(DataGroup group in core.Group(source, rows, arguments, new List<Measure>())) {
				DataRow row = table.NewRow();
				for(int i = 0; i < arguments.Count; i++) row[arguments[i].DataMember] = group.Key[i] ?? DBNull.Value;
				List<DataGroup> seriesGroups = core.Group(source, group.Rows, item.SeriesDimensions, item.Measures);
				for(int s = 0; s < seriesKeys.Count; s++) {
					DataGroup seriesGroup = seriesGroups.Find(g => DataEngineCore.KeysEqual(g.Key, seriesKeys[s]));
					if(seriesGroup == null) continue;
					foreach(Measure measure in item.Measures)
						row[SeriesColumn(measure.Name, s)] = seriesGroup.Values[measure.Name] ?? DBNull.Value;
				}
				table.Rows.Add(row);
			}
		}
		// Cards and gauges: a row for each series value combination and each shown element.
		void FillKpi(DataTable table, ListSourceDataController source, List<int> rows, KpiDashboardItem kpi) {
			foreach(string name in new[] { KpiColumns.ElementId, KpiColumns.Title, KpiColumns.SelectionValues, KpiColumns.SelectionValuesFormat, KpiColumns.Value, KpiColumns.ActualValue,
				KpiColumns.TargetValue, KpiColumns.SubValue1, KpiColumns.SubValue2, KpiColumns.SingleValue, KpiColumns.IndicatorType, KpiColumns.IsGood })
				table.Columns.Add(name, name == KpiColumns.ElementId ? typeof(int) : name == KpiColumns.SingleValue || name == KpiColumns.IsGood ? typeof(bool)
					: name == KpiColumns.IndicatorType ? typeof(IndicatorType) : name == KpiColumns.Title ? typeof(string) : typeof(object));
			List<Dimension> dimensions = kpi.IsDrillDownEnabled && kpi.SeriesDimensions.Count > 0 ? new List<Dimension> { kpi.SeriesDimensions[kpi.DrillLevel] } : kpi.SeriesDimensions;
			List<DataGroup> groups = core.Group(source, rows, dimensions, item.Measures);
			for(int e = 0, shown = 0; e < kpi.Elements.Count; e++) {
				if(!kpi.IsElementShown(e)) continue;
				KpiElement element = kpi.Elements[e];
				foreach(DataGroup group in groups) {
					DataRow row = table.NewRow();
					bool single = string.IsNullOrEmpty(element.Target);
					decimal actual = ToDecimal(group.Values[element.Actual]);
					decimal target = single ? 0 : ToDecimal(group.Values[element.Target]);
					row[KpiColumns.ElementId] = shown;
					row[KpiColumns.Title] = element.Caption;
					if(dimensions.Count > 0) {
						row[KpiColumns.SelectionValues] = new List<object>(group.Key);
						row[KpiColumns.SelectionValuesFormat] = dimensions.ConvertAll(d => ViewModel.ViewModelFactory.CreateFormat(d));
					}
					row[KpiColumns.Value] = actual;
					row[KpiColumns.ActualValue] = actual;
					row[KpiColumns.TargetValue] = target;
					row[KpiColumns.SubValue1] = actual - target;
					row[KpiColumns.SubValue2] = single || target == 0 ? 0 : (actual - target) / target;
					row[KpiColumns.SingleValue] = single;
					row[KpiColumns.IndicatorType] = single ? IndicatorType.None : Indicator(actual, target);
					row[KpiColumns.IsGood] = actual >= target;
					table.Rows.Add(row);
				}
				shown++;
			}
		}
		internal static decimal ToDecimal(object value) { return value == null || value == DBNull.Value ? 0 : Convert.ToDecimal(value); }
		static IndicatorType Indicator(decimal actual, decimal target) {
			return actual > target ? IndicatorType.Up : actual < target ? IndicatorType.Down : IndicatorType.None;
		}
	}
	internal static class KpiColumns {
		public const string ElementId = "ElementId", Title = "Title", SelectionValues = "SelectionValues", SelectionValuesFormat = "SelectionValuesFormat", Value = "Value",
			ActualValue = "ActualValue", TargetValue = "TargetValue", SubValue1 = "SubValue1", SubValue2 = "SubValue2", SingleValue = "SingleValue", IndicatorType = "IndicatorType", IsGood = "IsGood";
	}
	public static class PivotMeasureTotalValuesPropertyDescriptor {
		// Measure name, column level, row level; level -1 is the grand total of that axis.
		public const string PropertyNameFormatString = "{0}_Total_{1}_{2}";
	}
	// The pivot's rows grouped by all row and column dimensions, each with the measure totals of every level that holds it.
	public class PivotDataEngine : DataEngine {
		public PivotDataEngine(PivotDashboardItem item, DataEngineCore core) : base(item, core) { }
		public override IEnumerable CreateActualData() {
			ListSourceDataController source = CreateSource();
			List<int> rows = Core.GetFilteredRows(Item, source);
			List<Dimension> rowDimensions = Item.Dimensions, columnDimensions = Item.SeriesDimensions;
			List<Dimension> all = columnDimensions.Concat(rowDimensions).ToList();
			DataTable table = new DataTable(Item.Name);
			foreach(Dimension dimension in all) {
				DataColumnInfo column = source.Columns[dimension.DataMember];
				table.Columns.Add(dimension.DataMember, column == null || dimension.GroupInterval != DateTimeGroupInterval.None ? typeof(object) : column.GetDataType());
			}
			foreach(Measure measure in Item.Measures) {
				table.Columns.Add(measure.Name, typeof(decimal));
				for(int c = -1; c < columnDimensions.Count; c++)
					for(int r = -1; r < rowDimensions.Count; r++)
						table.Columns.Add(string.Format(PivotMeasureTotalValuesPropertyDescriptor.PropertyNameFormatString, measure.Name, c, r), typeof(decimal));
			}
			foreach(DataGroup group in Core.Group(source, rows, all, Item.Measures)) {
				DataRow row = table.NewRow();
				for(int i = 0; i < all.Count; i++) row[all[i].DataMember] = group.Key[i] ?? DBNull.Value;
				foreach(Measure measure in Item.Measures) {
					row[measure.Name] = group.Values[measure.Name] ?? DBNull.Value;
					for(int c = -1; c < columnDimensions.Count; c++)
						for(int r = -1; r < rowDimensions.Count; r++) {
							List<Dimension> level = columnDimensions.Take(c + 1).Concat(rowDimensions.Take(r + 1)).ToList();
							object[] key = level.Select(d => group.Key[all.IndexOf(d)]).ToArray();
							List<int> totalRows = rows.FindAll(x => DataEngineCore.KeysEqual(level.Select(d => DataEngineCore.GroupValue(source, x, d)).ToArray(), key));
							row[string.Format(PivotMeasureTotalValuesPropertyDescriptor.PropertyNameFormatString, measure.Name, c, r)] = DataEngineCore.Summarize(source, totalRows, measure) ?? DBNull.Value;
						}
				}
				table.Rows.Add(row);
			}
			return table.DefaultView;
		}
	}
}
