/*
 * Builds the client-side options for a circular gauge widget for a gauge dashboard item, reusing
 * the KPI viewer's flow through two overrides. InitProperties sets fixed minimum sizes and an
 * aspect ratio chosen by the model's view type. SetProperties runs once per data record. It uses
 * that record's element id to pick a gauge model, then fills in the arc angles, the scale bounds,
 * the needle and marker values, a delta indicator with culture-formatted text, and an optional
 * major tick interval.
 */
namespace DevExpress.XtraDashboard.Web {
	using System;
	using System.Web;
	using DevExpress.Data;
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.Native;
	using DevExpress.DashboardCommon.ViewModel;
	using DevExpress.XtraDashboard.Web.Native;
	using DevExpress.XtraDashboard.Web.Data;
	using System.Globalization;
	using System.Threading;
	using DevExpress.XtraDashboard.Web.Rendering;
	using DevExpress.XtraDashboard.Web.Controls;
    using System.ComponentModel;

    [ToolboxItem(false)]
	public class ASPxDashboardGaugesViewer : ASPxDashboardKpiViewer {
		protected override string WidgetType { get { return "circulargauge"; } }
		public ASPxDashboardGaugesViewer(IASPxDashboardViewer viewer, GaugeDashboardItemViewModel viewModel) : base(viewer, viewModel) { }
		protected override void InitProperties(JSValues values) {
			base.InitProperties(values);
			// The minimum widget size is 150 by 150 for every view type, whatever proportions are
			// chosen below.
			values["itemOptions.minSize.width"] = 150;
			values["itemOptions.minSize.height"] = 150;
			GaugeDashboardItemViewModel model = (GaugeDashboardItemViewModel)ViewModel;
			// These are width-to-height ratios matched to the arc drawn in SetProperties: a half
			// gauge is wider than tall, and the side half gauges are taller than wide. View types
			// not listed add no proportions entry.
			switch(model.ViewType) {
				case GaugeViewType.HalfGauge:
					values["itemOptions.proportions"] = 0.85;
					break;
				case GaugeViewType.HalfGaugeRight:
					values["itemOptions.proportions"] = 1.25;
					break;
				case GaugeViewType.HalfGaugeLeft:
					values["itemOptions.proportions"] = 1.25;
					break;
				case GaugeViewType.QuarterGauge:
					values["itemOptions.proportions"] = 1;
					break;
			}
		}
		protected override void SetProperties(ListSourceDataController listSource, int recordIndex, JSValues values, string indicatorType, bool isPositive) {
			// The thread's current culture is read once here and used only to format the indicator
			// text below.
			CultureInfo culture = Thread.CurrentThread.CurrentCulture;
			GaugeDashboardItemViewModel model = (GaugeDashboardItemViewModel)ViewModel;
			// The row's element id is unboxed straight to int and used as an index into Gauges.
			// The stored value must therefore be a boxed int within the list's bounds, or this
			// line throws.
			GaugeViewModel gauge = model.Gauges[(int)listSource.GetRowValue(recordIndex, model.ElementIdDataMember)];
			values["preset"] = "preset2";
			switch(model.ViewType) {
				case GaugeViewType.HalfGauge:
					values["geometry.startAngle"] = 180;
					values["geometry.endAngle"] = 0;
					break;
				case GaugeViewType.HalfGaugeRight:
					values["geometry.startAngle"] = 180;
					values["geometry.endAngle"] = 90;
					break;
				case GaugeViewType.HalfGaugeLeft:
					values["geometry.startAngle"] = 90;
					values["geometry.endAngle"] = 0;
					break;
				case GaugeViewType.QuarterGauge:
					values["geometry.startAngle"] = 225;
					values["geometry.endAngle"] = 315;
					break;
			}
			GaugeRangeViewModel range = gauge.Range;
			double start = range.MinRangeValue;
			object end = range.MaxRangeValue;
			values["scale.startValue"] = start;
			values["scale.endValue"] = end;
			values["needles[0].value"] = listSource.GetRowValue(recordIndex, model.ActualValueDataMember);
			// The target marker is added only when the row's single-value flag is false. That flag
			// must be stored as a boxed bool for this cast to succeed.
			if(!(bool)listSource.GetRowValue(recordIndex, model.SingleValueDataMember))
				values["markers[0].value"] = listSource.GetRowValue(recordIndex, model.TargetValueDataMember);
			values["indicator"] = new JSONDelta() {
				type = indicatorType,
				hasPositiveMeaning = isPositive,
				text = new JSONDeltaText() {
					value = NumericFormatter.CreateInstance(culture, gauge.ValueFormat).Format(listSource.GetRowValue(recordIndex, model.ValueDataMember)),
					useDefaultColor = gauge.IgnoreDeltaColor
				}
			};
			// The interval is one fifth of the scale span, rounded to a whole unit by the
			// divide-by-100, two-decimal round, times-100 step. For example, a range of 0 to 1234
			// gives 246.8, which becomes 247. A span below 2.5, such as 2, gives 0.4, which rounds
			// to 0, so no interval is set and the client's automatic tick layout remains. The
			// unboxing cast requires MaxRangeValue to be a boxed double.
			double range_d = (double)end - (double)start;
			if(range_d > 0) {
				double majorTick_d = range_d / 5;
				majorTick_d = (Math.Round(majorTick_d / 100, 2)) * 100;
				if(majorTick_d > 0) {
					values["scale.majorTick.tickInterval"] = majorTick_d;
					values["scale.majorTick.useTicksAutoArrangement"] = false;
				}
			}
			values["scale.label.format"] = JSClientNumericFormat.DefaultJSClientNumericFormat;
			values["scale.label.indentFromTick"] = 10;
		}
	}
}
