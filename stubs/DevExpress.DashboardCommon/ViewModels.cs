// Stand-in for the dashboard view models: what each item shows, which columns of its data hold what, its interactivity and buttons.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon.Native;

namespace DevExpress.DashboardCommon.ViewModel {
	public enum ButtonState { None, Hidden, Visible, Enabled, Disabled, Active, Pressed }
	public enum ChartSelectionModeViewModel { None, AllArgumentPoints, AllSeriesPoints, Single, Many }
	public enum NumericFormatType { General, Number, Currency, Scientific, Percent }
	public enum ValueDataType { String, Numeric, DateTime }
	public enum ChartSeriesViewModelType { SideBySideBar, StackedBar, FullStackedBar, Point, SideBySideLine, StackedLine, FullStackedLine, StepLine, Spline, Area, StackedArea,
		FullStackedArea, StepArea, SplineArea, StackedSplineArea, FullStackedSplineArea, RangeBar, RangeArea, CandleStick, Stock, Doughnut, Pie, HighLowClose }

	public class NumericFormatViewModel {
		public NumericFormatType FormatType { get; set; }
		public string CurrencyCulture { get; set; }
		public bool ForcePlusSing { get; set; }
		public int Precision { get; set; }
		public int SignificantDigits { get; set; }
		public DataItemNumericUnit Unit { get; set; }
	}
	public class DateTimeFormatViewModel {
		public DateTimeGroupInterval GroupInterval { get; set; }
		public DateTimeFormat DateFormat { get; set; }
		public DateTimeFormat DateHourFormat { get; set; }
		public DateTimeFormat DateHourMinuteFormat { get; set; }
		public DateTimeFormat DateTimeFormat { get; set; }
		public YearFormat YearFormat { get; set; }
		public QuarterFormat QuarterFormat { get; set; }
		public MonthFormat MonthFormat { get; set; }
		public DayOfWeekFormat DayOfWeekFormat { get; set; }
	}
	public class ValueFormatViewModel {
		public ValueDataType DataType { get; set; }
		public NumericFormatViewModel NumericFormat { get; set; }
		public DateTimeFormatViewModel DateTimeFormat { get; set; }
	}
	public class DashboardItemViewModel {
		public string Name { get; set; }
		public string Caption { get; set; }
		public bool ShowCaption { get; set; }
	}
	public class DataDashboardItemViewModel : DashboardItemViewModel {
		public List<string> MasterFilterAffectedItemNames { get; set; }
		public List<string> DrillDownAffectedItemNames { get; set; }
		public List<string> DrillUpAffectedItemNames { get; set; }
		public bool CanSetMasterFilter { get; set; }
		public bool CanPerformDrillDown { get; set; }
		public object Context { get; set; }
		public ButtonState DrillUpState { get; set; }
		public ButtonState ClearMasterFilterState { get; set; }
		public string[] SelectionDataMembers { get; set; }
	}
	public class ContentDescriptionViewModel {
		public ContentArrangementMode ArrangementMode { get; set; }
		public int LineCount { get; set; }
		public bool ElementSelectionEnabled { get; set; }
		public int SelectedElementIndex { get; set; }
		public List<string> ElementNames { get; set; }
	}
	public class DeltaDataMembersViewModel {
		public string IndicatorTypeDataMember { get; set; }
		public string IsGoodDataMember { get; set; }
	}
	public class GridBarViewModel {
		public string NormalizedValueDataMember { get; set; }
		public string ZeroPositionDataMember { get; set; }
	}
	public class GridColumnViewModel {
		public string DataMember { get; set; }
		public string Caption { get; set; }
		public ValueFormatViewModel Format { get; set; }
		public GridBarViewModel BarViewModel { get; set; }
		public DeltaDataMembersViewModel DeltaDataMembers { get; set; }
		public bool IgnoreDeltaColor { get; set; }
	}
	public class GridDashboardItemViewModel : DataDashboardItemViewModel {
		public IList<GridColumnViewModel> Columns { get; set; }
		public bool ShowColumnHeaders { get; set; }
	}
	public class ChartArgumentComponentViewModel {
		public string DataMember { get; set; }
		public ValueFormatViewModel Format { get; set; }
	}
	public class ChartArgumentViewModel {
		public IList<ChartArgumentComponentViewModel> Components { get; set; }
	}
	public class ChartSeriesViewModel {
		public string Name { get; set; }
		public ChartSeriesViewModelType SeriesType { get; set; }
		public string[] DataMembers { get; set; }
		public IList SelectionValues { get; set; }
		public IList<ValueFormatViewModel> SelectionValueFormats { get; set; }
		public IList<ValueFormatViewModel> ValueFormats { get; set; }
	}
	public class ChartPaneViewModel {
		public IList<ChartSeriesViewModel> Series { get; set; }
	}
	public class ChartDashboardItemViewModel : DataDashboardItemViewModel {
		public IList<ChartPaneViewModel> Panes { get; set; }
		public ChartArgumentViewModel Argument { get; set; }
		public bool Rotated { get; set; }
		public bool LegendVisible { get; set; }
		public ChartSelectionModeViewModel SelectionMode { get; set; }
	}
	public class PieDashboardItemViewModel : DataDashboardItemViewModel {
		public IList<ChartSeriesViewModel> Series { get; set; }
		public ChartArgumentViewModel Argument { get; set; }
		public ChartSelectionModeViewModel SelectionMode { get; set; }
		public PieValueType LabelContentType { get; set; }
		public PieValueType TooltipContentType { get; set; }
		public PieType PieType { get; set; }
		public ContentDescriptionViewModel ContentDescription { get; set; }
	}
	public class RangeFilterDashboardItemViewModel : DataDashboardItemViewModel {
		public IList<ChartSeriesViewModel> Series { get; set; }
		public ChartArgumentViewModel Argument { get; set; }
	}
	public class KpiDashboardItemViewModel : DataDashboardItemViewModel {
		public ContentDescriptionViewModel ContentDescription { get; set; }
		public string ElementIdDataMember { get; set; }
		public string TitleDataMember { get; set; }
		public string SelectionValuesDataMember { get; set; }
		public string SelectionValuesFormatDataMember { get; set; }
		public string ValueDataMember { get; set; }
		public string SingleValueDataMember { get; set; }
		public DeltaDataMembersViewModel DeltaDataMembers { get; set; }
	}
	public class CardViewModel {
		public NumericFormatViewModel ValueFormat { get; set; }
		public NumericFormatViewModel SubValue1Format { get; set; }
		public NumericFormatViewModel SubValue2Format { get; set; }
		public bool IgnoreDeltaColor { get; set; }
		public bool IgnoreSubValue1DeltaColor { get; set; }
		public bool IgnoreSubValue2DeltaColor { get; set; }
	}
	public class CardDashboardItemViewModel : KpiDashboardItemViewModel {
		public IList<CardViewModel> Cards { get; set; }
		public string SubValue1DataMember { get; set; }
		public string SubValue2DataMember { get; set; }
	}
	public class GaugeRangeViewModel {
		public double MinRangeValue { get; set; }
		public object MaxRangeValue { get; set; }
	}
	public class GaugeViewModel {
		public GaugeRangeViewModel Range { get; set; }
		public NumericFormatViewModel ValueFormat { get; set; }
		public bool IgnoreDeltaColor { get; set; }
	}
	public class GaugeDashboardItemViewModel : KpiDashboardItemViewModel {
		public GaugeViewType ViewType { get; set; }
		public IList<GaugeViewModel> Gauges { get; set; }
		public string ActualValueDataMember { get; set; }
		public string TargetValueDataMember { get; set; }
	}
	public class PivotColumnViewModel {
		public string DataMember { get; set; }
		public string Caption { get; set; }
		public ValueFormatViewModel Format { get; set; }
	}
	public class PivotDashboardItemViewModel : DataDashboardItemViewModel {
		public IList<PivotColumnViewModel> Columns { get; set; }
		public IList<PivotColumnViewModel> Rows { get; set; }
		public IList<PivotColumnViewModel> Values { get; set; }
	}

	// Builds an item's view model from its definition and its current state and data.
	internal static class ViewModelFactory {
		internal static ValueFormatViewModel CreateFormat(Dimension dimension) {
			switch(dimension.GroupInterval) {
				case DateTimeGroupInterval.None: return new ValueFormatViewModel { DataType = ValueDataType.String };
				case DateTimeGroupInterval.Year: case DateTimeGroupInterval.Day: case DateTimeGroupInterval.Hour:
					return new ValueFormatViewModel { DataType = ValueDataType.Numeric, NumericFormat = new NumericFormatViewModel { FormatType = NumericFormatType.General } };
				default:
					return new ValueFormatViewModel { DataType = ValueDataType.DateTime, DateTimeFormat = new DateTimeFormatViewModel { GroupInterval = dimension.GroupInterval } };
			}
		}
		internal static NumericFormatViewModel CreateNumericFormat(Measure measure) {
			return new NumericFormatViewModel { FormatType = measure.FormatType, Precision = measure.Precision, Unit = measure.Unit, SignificantDigits = 3,
				CurrencyCulture = System.Threading.Thread.CurrentThread.CurrentCulture.Name };
		}
		internal static ValueFormatViewModel CreateFormat(Measure measure) {
			return new ValueFormatViewModel { DataType = ValueDataType.Numeric, NumericFormat = CreateNumericFormat(measure) };
		}
		static NumericFormatViewModel PercentFormat() {
			return new NumericFormatViewModel { FormatType = NumericFormatType.Percent, Precision = 2, Unit = DataItemNumericUnit.Ones };
		}
		internal static List<string> GetAffectedItemNames(DataDashboardItemBase item) {
			List<string> names = new List<string>();
			if(!item.IsMasterFilter || item.Dashboard == null) return names;
			foreach(DashboardItem other in item.Dashboard.Items) {
				DataDashboardItemBase data = other as DataDashboardItemBase;
				if(data != null && data != item && !data.IgnoreMasterFilters && data.DataSource == item.DataSource) names.Add(data.Name);
			}
			return names;
		}
		static void FillData(DataDashboardItemViewModel model, DataDashboardItemBase item) {
			model.Name = item.Name;
			model.Caption = item.Caption;
			model.ShowCaption = item.ShowCaption;
			List<string> affected = GetAffectedItemNames(item);
			List<string> self = new List<string> { item.Name };
			model.MasterFilterAffectedItemNames = affected;
			model.DrillDownAffectedItemNames = self.Concat(affected).ToList();
			model.DrillUpAffectedItemNames = self.Concat(affected).ToList();
			model.CanSetMasterFilter = item.IsMasterFilter;
			model.CanPerformDrillDown = item.CanDrillDown;
			model.Context = item.DrillLevel;
			model.DrillUpState = !item.IsDrillDownEnabled ? ButtonState.Hidden : item.DrillLevel > 0 ? ButtonState.Active : ButtonState.Disabled;
			model.ClearMasterFilterState = !item.IsMasterFilter ? ButtonState.None : item.MasterFilterValues != null && item.MasterFilterValues.Count > 0 ? ButtonState.Enabled : ButtonState.Disabled;
			model.SelectionDataMembers = item.SelectionDimensions.ConvertAll(d => d.DataMember).ToArray();
		}
		static ChartArgumentViewModel CreateArgument(DataDashboardItemBase item) {
			return new ChartArgumentViewModel { Components = item.LevelDimensions.ConvertAll(d => new ChartArgumentComponentViewModel { DataMember = d.DataMember, Format = CreateFormat(d) }) };
		}
		static ContentDescriptionViewModel CreateContentDescription(ElementsDashboardItem item) {
			return new ContentDescriptionViewModel { ArrangementMode = item.ArrangementMode, LineCount = item.LineCount, ElementSelectionEnabled = item.ElementSelectionEnabled && item.ElementNames.Count > 1,
				SelectedElementIndex = item.SelectedElementIndex, ElementNames = item.ElementNames };
		}
		static ChartSeriesViewModel CreateSeries(DataDashboardItemBase item, Measure measure, ChartSeriesViewModelType type, object[] seriesKey, int seriesIndex) {
			return new ChartSeriesViewModel {
				Name = measure.Caption, SeriesType = type,
				DataMembers = new[] { DataEngine.SeriesColumn(measure.Name, seriesIndex) },
				SelectionValues = item.SeriesDimensions.Count == 0 ? null : new List<object>(seriesKey),
				SelectionValueFormats = item.SeriesDimensions.ConvertAll(d => CreateFormat(d)),
				ValueFormats = new List<ValueFormatViewModel> { CreateFormat(measure) }
			};
		}
		static ChartSelectionModeViewModel GetChartSelectionMode(DataDashboardItemBase item) {
			if(!item.IsMasterFilter && !item.IsDrillDownEnabled) return ChartSelectionModeViewModel.None;
			return item.InteractivityTarget == InteractivityTarget.Series ? ChartSelectionModeViewModel.AllSeriesPoints : ChartSelectionModeViewModel.AllArgumentPoints;
		}
		public static DashboardItemViewModel Create(DashboardItem item) {
			GridDashboardItem grid = item as GridDashboardItem;
			if(grid != null) {
				GridDashboardItemViewModel model = new GridDashboardItemViewModel { ShowColumnHeaders = grid.ShowColumnHeaders };
				FillData(model, grid);
				List<GridColumnViewModel> columns = grid.LevelDimensions.ConvertAll(d => new GridColumnViewModel { DataMember = d.DataMember, Caption = d.Caption, Format = CreateFormat(d) });
				foreach(Measure measure in grid.Measures)
					columns.Add(new GridColumnViewModel { DataMember = measure.Name, Caption = measure.Caption, Format = CreateFormat(measure),
						BarViewModel = measure.ShowBar ? new GridBarViewModel { NormalizedValueDataMember = measure.Name + "_Bar", ZeroPositionDataMember = measure.Name + "_Zero" } : null });
				foreach(KpiElement delta in grid.Deltas)
					columns.Add(new GridColumnViewModel { DataMember = delta.Caption, Caption = delta.Caption, Format = CreateFormat(grid.FindMeasure(delta.Actual)),
						DeltaDataMembers = new DeltaDataMembersViewModel { IndicatorTypeDataMember = delta.Caption + "_Indicator", IsGoodDataMember = delta.Caption + "_IsGood" } });
				model.Columns = columns;
				return model;
			}
			ChartDashboardItem chart = item as ChartDashboardItem;
			if(chart != null) {
				ChartDashboardItemViewModel model = new ChartDashboardItemViewModel { Rotated = chart.Rotated, LegendVisible = chart.LegendVisible, SelectionMode = GetChartSelectionMode(chart) };
				FillData(model, chart);
				model.Argument = CreateArgument(chart);
				List<object[]> keys = new DataEngine(chart, new DataEngineCore()).GetSeriesKeys();
				model.Panes = chart.Panes.ConvertAll(pane => new ChartPaneViewModel {
					Series = pane.SelectMany(series => keys.Select((key, index) => CreateSeries(chart, chart.FindMeasure(series.Measure),
						(ChartSeriesViewModelType)Enum.Parse(typeof(ChartSeriesViewModelType), series.SeriesType ?? "SideBySideBar", true), key, index))).ToList()
				});
				return model;
			}
			PieDashboardItem pie = item as PieDashboardItem;
			if(pie != null) {
				PieDashboardItemViewModel model = new PieDashboardItemViewModel { LabelContentType = pie.LabelContentType, TooltipContentType = pie.TooltipContentType, PieType = pie.PieType,
					ContentDescription = CreateContentDescription(pie) };
				FillData(model, pie);
				model.SelectionMode = !pie.IsMasterFilter && !pie.IsDrillDownEnabled ? ChartSelectionModeViewModel.None
					: pie.InteractivityTarget == InteractivityTarget.Series ? ChartSelectionModeViewModel.Single : ChartSelectionModeViewModel.Many;
				model.Argument = CreateArgument(pie);
				model.SelectionDataMembers = pie.LevelDimensions.ConvertAll(d => d.DataMember).ToArray();
				List<object[]> keys = new DataEngine(pie, new DataEngineCore()).GetSeriesKeys();
				List<ChartSeriesViewModel> series = new List<ChartSeriesViewModel>();
				for(int m = 0; m < pie.Measures.Count; m++)
					if(pie.IsElementShown(m))
						series.AddRange(keys.Select((key, index) => CreateSeries(pie, pie.Measures[m], ChartSeriesViewModelType.Pie, key, index)));
				model.Series = series;
				return model;
			}
			RangeFilterDashboardItem range = item as RangeFilterDashboardItem;
			if(range != null) {
				RangeFilterDashboardItemViewModel model = new RangeFilterDashboardItemViewModel();
				FillData(model, range);
				model.Argument = CreateArgument(range);
				model.Series = range.Measures.ConvertAll(m => new ChartSeriesViewModel { Name = m.Caption, SeriesType = ChartSeriesViewModelType.Area, DataMembers = new[] { m.Name },
					ValueFormats = new List<ValueFormatViewModel> { CreateFormat(m) } });
				return model;
			}
			CardDashboardItem card = item as CardDashboardItem;
			if(card != null) {
				CardDashboardItemViewModel model = new CardDashboardItemViewModel { SubValue1DataMember = KpiColumns.SubValue1, SubValue2DataMember = KpiColumns.SubValue2 };
				FillKpi(model, card);
				model.Cards = ShownElements(card).ConvertAll(e => new CardViewModel { ValueFormat = CreateNumericFormat(card.FindMeasure(e.Actual)),
					SubValue1Format = CreateNumericFormat(card.FindMeasure(e.Actual)), SubValue2Format = PercentFormat() });
				return model;
			}
			GaugeDashboardItem gauge = item as GaugeDashboardItem;
			if(gauge != null) {
				GaugeDashboardItemViewModel model = new GaugeDashboardItemViewModel { ViewType = gauge.ViewType, ActualValueDataMember = KpiColumns.ActualValue, TargetValueDataMember = KpiColumns.TargetValue };
				FillKpi(model, gauge);
				System.Data.DataView data = (System.Data.DataView)new DataEngine(gauge, new DataEngineCore()).CreateActualData();
				model.Gauges = ShownElements(gauge).Select((e, index) => {
					List<double> values = new List<double>();
					foreach(System.Data.DataRowView row in data)
						if((int)row[KpiColumns.ElementId] == index) {
							values.Add((double)DataEngine.ToDecimal(row[KpiColumns.ActualValue]));
							values.Add((double)DataEngine.ToDecimal(row[KpiColumns.TargetValue]));
						}
					return new GaugeViewModel { ValueFormat = CreateNumericFormat(gauge.FindMeasure(e.Actual)),
						Range = new GaugeRangeViewModel { MinRangeValue = Math.Min(0, values.DefaultIfEmpty(0).Min()), MaxRangeValue = Math.Max(0, values.DefaultIfEmpty(0).Max()) } };
				}).ToList();
				return model;
			}
			PivotDashboardItem pivot = item as PivotDashboardItem;
			if(pivot != null) {
				PivotDashboardItemViewModel model = new PivotDashboardItemViewModel();
				FillData(model, pivot);
				model.Columns = pivot.SeriesDimensions.ConvertAll(d => new PivotColumnViewModel { DataMember = d.DataMember, Caption = d.Caption, Format = CreateFormat(d) });
				model.Rows = pivot.Dimensions.ConvertAll(d => new PivotColumnViewModel { DataMember = d.DataMember, Caption = d.Caption, Format = CreateFormat(d) });
				model.Values = pivot.Measures.ConvertAll(m => new PivotColumnViewModel { DataMember = m.Name, Caption = m.Caption, Format = CreateFormat(m) });
				return model;
			}
			return new DashboardItemViewModel { Name = item.Name, Caption = item.Caption, ShowCaption = item.ShowCaption };
		}
		static List<KpiElement> ShownElements(KpiDashboardItem item) {
			return item.Elements.Where((e, index) => item.IsElementShown(index)).ToList();
		}
		static void FillKpi(KpiDashboardItemViewModel model, KpiDashboardItem item) {
			FillData(model, item);
			model.ContentDescription = CreateContentDescription(item);
			model.ElementIdDataMember = KpiColumns.ElementId;
			model.TitleDataMember = KpiColumns.Title;
			model.SelectionValuesDataMember = KpiColumns.SelectionValues;
			model.SelectionValuesFormatDataMember = KpiColumns.SelectionValuesFormat;
			model.ValueDataMember = KpiColumns.Value;
			model.SingleValueDataMember = KpiColumns.SingleValue;
			model.DeltaDataMembers = new DeltaDataMembersViewModel { IndicatorTypeDataMember = KpiColumns.IndicatorType, IsGoodDataMember = KpiColumns.IsGood };
		}
	}
}
