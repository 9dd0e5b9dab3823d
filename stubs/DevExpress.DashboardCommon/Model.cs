// Stand-in for the dashboard model: the dashboard file (items, data sources, layout), item state, data loading and connections.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Xml.Linq;
using DevExpress.DashboardCommon.DB;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.DashboardCommon {
	public enum SummaryType { Sum, Count, Average, Min, Max }
	public enum MasterFilterMode { None, Single, Multiple }
	public enum InteractivityTarget { Argument, Series }
	public enum ContentArrangementMode { Auto, Columns, Rows }
	public enum PieValueType { None, Argument, Value, Percent, ArgumentAndValue, ValueAndPercent, ArgumentValueAndPercent }
	public enum PieType { Pie, Donut }
	public enum GaugeViewType { FullCircular, HalfGauge, HalfGaugeLeft, HalfGaugeRight, QuarterGauge }
	public enum DataItemNumericUnit { Unspecified, Ones, Thousands, Millions, Billions }
	public enum DateTimeGroupInterval { None, Year, Quarter, Month, Day, DayOfWeek, Hour, MonthYear, QuarterYear, DayMonthYear, HourMinute, HourMinuteSecond }
	public enum DateTimeFormat { Short, Long }
	public enum YearFormat { Full, Abbreviated }
	public enum QuarterFormat { Full, Quarter }
	public enum MonthFormat { Full, Abbreviated, Number }
	public enum DayOfWeekFormat { Full, Abbreviated, Number }

	// A grouping field; DateTime values are grouped by the interval.
	public class Dimension {
		public string DataMember { get; set; }
		public string Caption { get; set; }
		public DateTimeGroupInterval GroupInterval { get; set; }
		public object GroupValue(object value) {
			if(!(value is DateTime)) return value;
			DateTime d = (DateTime)value;
			switch(GroupInterval) {
				case DateTimeGroupInterval.Year: return d.Year;
				case DateTimeGroupInterval.Quarter: return (d.Month + 2) / 3;
				case DateTimeGroupInterval.Month: return d.Month;
				case DateTimeGroupInterval.Day: return d.Day;
				case DateTimeGroupInterval.DayOfWeek: return (int)d.DayOfWeek;
				case DateTimeGroupInterval.Hour: return d.Hour;
				case DateTimeGroupInterval.MonthYear: return new DateTime(d.Year, d.Month, 1);
				case DateTimeGroupInterval.QuarterYear: return new DateTime(d.Year, (d.Month - 1) / 3 * 3 + 1, 1);
				case DateTimeGroupInterval.DayMonthYear: return d.Date;
				case DateTimeGroupInterval.HourMinute: return new DateTime(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0);
				case DateTimeGroupInterval.HourMinuteSecond: return new DateTime(d.Year, d.Month, d.Day, d.Hour, d.Minute, d.Second);
				default: return d;
			}
		}
	}
	public class Measure {
		public string Name { get; set; }
		public string DataMember { get; set; }
		public string Caption { get; set; }
		public SummaryType SummaryType { get; set; }
		public NumericFormatType FormatType { get; set; }
		public int Precision { get; set; }
		public DataItemNumericUnit Unit { get; set; }
		public bool ShowBar { get; set; }
	}
	// A pair of measures: the actual value and the target it is compared with (none for a single value).
	public class KpiElement {
		public string Actual { get; set; }
		public string Target { get; set; }
		public string Caption { get; set; }
	}
	public class ChartSeriesDefinition {
		public string Measure { get; set; }
		public string SeriesType { get; set; }
	}

	public class DataConnectionParametersBase { }
	// Connection of a data source to a CSV file (first line the column names, "Name:type" for non-text columns).
	public class CsvFileConnectionParameters : DataConnectionParametersBase {
		public CsvFileConnectionParameters(string fileName) { FileName = fileName; }
		public string FileName { get; set; }
	}
	public class PasswordCredential {
		public PasswordCredential(string userName, string password) { UserName = userName; Password = password; }
		public string UserName { get; private set; }
		public string Password { get; private set; }
	}
	public class ConfigureDataConnectionEventArgs : EventArgs {
		public ConfigureDataConnectionEventArgs(string connectionName, DataConnectionParametersBase connectionParameters) {
			ConnectionName = connectionName;
			ConnectionParameters = connectionParameters;
		}
		public string ConnectionName { get; private set; }
		public DataConnectionParametersBase ConnectionParameters { get; set; }
	}
	public delegate void ConfigureDataConnectionEventHandler(object sender, ConfigureDataConnectionEventArgs e);

	public class DataSource {
		public string Name { get; set; }
		public string ConnectionName { get; set; }
		public object Data { get; set; }
		internal IList GetList() {
			IListSource listSource = Data as IListSource;
			return listSource != null ? listSource.GetList() : Data as IList;
		}
	}
	public interface IElementContainer {
		int SelectedElementIndex { get; set; }
	}
	public abstract class DashboardItem {
		protected DashboardItem() { ShowCaption = true; }
		public string Name { get; set; }
		public string Caption { get; set; }
		public bool ShowCaption { get; set; }
		public Dashboard Dashboard { get; internal set; }
	}
	public abstract class DataDashboardItemBase : DashboardItem {
		protected DataDashboardItemBase() {
			Dimensions = new List<Dimension>();
			SeriesDimensions = new List<Dimension>();
			Measures = new List<Measure>();
			DrillDownValues = new List<object>();
		}
		public DataSource DataSource { get; set; }
		public List<Dimension> Dimensions { get; private set; }
		public List<Dimension> SeriesDimensions { get; private set; }
		public List<Measure> Measures { get; private set; }
		public MasterFilterMode MasterFilterMode { get; set; }
		public bool IsDrillDownEnabled { get; set; }
		public bool IgnoreMasterFilters { get; set; }
		public InteractivityTarget InteractivityTarget { get; set; }
		internal IList MasterFilterValues { get; set; }
		internal List<object> DrillDownValues { get; set; }
		internal bool IsMasterFilter { get { return MasterFilterMode != MasterFilterMode.None; } }
		internal int DrillLevel { get { return DrillDownValues.Count; } }
		internal virtual bool CanDrillDown { get { return IsDrillDownEnabled && DrillLevel < Dimensions.Count - 1; } }
		// The dimensions a row groups by at the current drill level.
		internal List<Dimension> LevelDimensions {
			get { return IsDrillDownEnabled && Dimensions.Count > 0 ? new List<Dimension> { Dimensions[DrillLevel] } : new List<Dimension>(Dimensions); }
		}
		// The dimensions a selection (master filter or drill-down value) lists one value for.
		internal virtual List<Dimension> SelectionDimensions {
			get { return InteractivityTarget == InteractivityTarget.Series ? SeriesDimensions : LevelDimensions; }
		}
		internal Measure FindMeasure(string name) { return Measures.Find(m => m.Name == name); }
	}
	public abstract class DataDashboardItem : DataDashboardItemBase { }
	public class GridDashboardItem : DataDashboardItem {
		public GridDashboardItem() { Deltas = new List<KpiElement>(); ShowColumnHeaders = true; }
		public List<KpiElement> Deltas { get; private set; }
		public bool ShowColumnHeaders { get; set; }
	}
	public class ChartDashboardItem : DataDashboardItem {
		public ChartDashboardItem() { Panes = new List<List<ChartSeriesDefinition>>(); LegendVisible = true; }
		public List<List<ChartSeriesDefinition>> Panes { get; private set; }
		public bool Rotated { get; set; }
		public bool LegendVisible { get; set; }
	}
	public abstract class ElementsDashboardItem : DataDashboardItem, IElementContainer {
		public bool ElementSelectionEnabled { get; set; }
		public ContentArrangementMode ArrangementMode { get; set; }
		public int LineCount { get; set; }
		public int SelectedElementIndex { get; set; }
		internal abstract List<string> ElementNames { get; }
		internal bool IsElementShown(int index) { return !ElementSelectionEnabled || index == SelectedElementIndex; }
	}
	public class PieDashboardItem : ElementsDashboardItem {
		public PieType PieType { get; set; }
		public PieValueType LabelContentType { get; set; }
		public PieValueType TooltipContentType { get; set; }
		internal override List<string> ElementNames { get { return Measures.ConvertAll(m => m.Caption); } }
	}
	public abstract class KpiDashboardItem : ElementsDashboardItem {
		protected KpiDashboardItem() { Elements = new List<KpiElement>(); }
		public List<KpiElement> Elements { get; private set; }
		internal override List<string> ElementNames { get { return Elements.ConvertAll(e => e.Caption); } }
		internal override List<Dimension> SelectionDimensions { get { return SeriesDimensions; } }
		internal override bool CanDrillDown { get { return IsDrillDownEnabled && DrillLevel < SeriesDimensions.Count - 1; } }
	}
	public class CardDashboardItem : KpiDashboardItem { }
	public class GaugeDashboardItem : KpiDashboardItem {
		public GaugeViewType ViewType { get; set; }
	}
	public class RangeFilterDashboardItem : DataDashboardItem {
		internal override List<Dimension> SelectionDimensions { get { return Dimensions.Take(1).ToList(); } }
	}
	public class PivotDashboardItem : DataDashboardItemBase { }

	public class DashboardLayoutItem {
		public DashboardItem DashboardItem { get; set; }
		public double Left { get; set; }
		public double Top { get; set; }
		public double Right { get; set; }
		public double Bottom { get; set; }
	}
	public class DashboardItemCollection : List<DashboardItem> {
		public DashboardItem this[string name] { get { return Find(item => item.Name == name); } }
	}
	public class Dashboard : IDisposable {
		public Dashboard() {
			Items = new DashboardItemCollection();
			DataSources = new List<DataSource>();
			LayoutItems = new List<DashboardLayoutItem>();
			Connections = new Dictionary<string, string>();
		}
		public string Title { get; set; }
		public DashboardItemCollection Items { get; private set; }
		public List<DataSource> DataSources { get; private set; }
		internal List<DashboardLayoutItem> LayoutItems { get; private set; }
		internal Dictionary<string, string> Connections { get; private set; }
		internal string FileName { get; set; }
		public void Dispose() {
			Items.Clear();
			DataSources.Clear();
		}
	}

	// Loads the data sources that have a connection; the host may change each connection first.
	public class DashboardDataLoader {
		/// <summary>
		/// This stub handles only CSV files. It turns each named connection into
		/// CsvFileConnectionParameters whose file comes from the dashboard's connection table,
		/// resolved against the dashboard file's folder when relative. The library, unlike this
		/// stub, also loads database, Excel and other kinds of data sources.
		/// </summary>
		public void LoadData(Dashboard dashboard, IDataConnectionParametersProvider provider) {
			foreach(DataSource dataSource in dashboard.DataSources) {
				if(string.IsNullOrEmpty(dataSource.ConnectionName)) continue;
				string fileName;
				dashboard.Connections.TryGetValue(dataSource.ConnectionName, out fileName);
				if(!string.IsNullOrEmpty(fileName) && !Path.IsPathRooted(fileName) && dashboard.FileName != null)
					fileName = Path.Combine(Path.GetDirectoryName(dashboard.FileName), fileName);
				DataConnectionParametersBase parameters = new CsvFileConnectionParameters(fileName);
				DataConnectionParametersBase configured = provider.RaiseConfigureDataConnection(dataSource.ConnectionName, parameters);
				CsvFileConnectionParameters csv = (configured ?? parameters) as CsvFileConnectionParameters;
				try {
					dataSource.Data = ReadCsv(csv.FileName);
				} catch(Exception e) {
					provider.ShowErrorMessage(e);
				}
			}
		}
		static DataTable ReadCsv(string fileName) {
			string[] lines = File.ReadAllLines(fileName);
			DataTable table = new DataTable();
			foreach(string header in lines[0].Split(',')) {
				string[] parts = header.Trim().Split(':');
				Type type = parts.Length < 2 ? typeof(string) : parts[1] == "date" ? typeof(DateTime) : parts[1] == "int" ? typeof(int) : typeof(decimal);
				table.Columns.Add(parts[0], type);
			}
			for(int i = 1; i < lines.Length; i++) {
				if(lines[i].Trim().Length == 0) continue;
				string[] cells = lines[i].Split(',');
				DataRow row = table.NewRow();
				for(int c = 0; c < table.Columns.Count && c < cells.Length; c++)
					row[c] = Convert.ChangeType(cells[c].Trim(), table.Columns[c].DataType, CultureInfo.InvariantCulture);
				table.Rows.Add(row);
			}
			return table;
		}
	}
}
namespace DevExpress.DashboardCommon.DB {
	using System;
	public interface IDataConnectionParametersProvider {
		PasswordCredential RaiseGetUserCredentials(string providerKey, string serverName, string databaseName);
		void ShowErrorMessage(Exception ex);
		DataConnectionParametersBase RaiseConfigureDataConnection(string connectionName, DataConnectionParametersBase parameters);
		DataConnectionParametersBase ShowConnectionParametersForm(string connectionName, DataConnectionParametersBase parameters);
	}
}
namespace DevExpress.DashboardCommon.Data {
	public enum IndicatorType { None, Up, Down, Warning }
}
namespace DevExpress.XtraDashboard.Model { static class NamespaceMarker { } }
namespace DevExpress.XtraDashboard.Native { static class NamespaceMarker { } }
