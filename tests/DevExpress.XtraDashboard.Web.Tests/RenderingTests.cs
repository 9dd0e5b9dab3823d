/*
 * Builds each item control from a SalesSession view model and checks fragments of the script it
 * returns when a callback asks for it. Script casts a control to
 * IDashboardViewerItemControlCallbackEval, so a control without that interface fails with
 * InvalidCastException. The pivot is read through its HTML callback result instead. Master filter
 * and drill-down calls on the session's server change the models that controls built afterwards
 * render.
 */
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Rendering;
using DevExpress.XtraDashboard.Web.Server;
using Xunit;

// Each item control as the viewer makes it for a pane, asked for its client script as a callback asks.
public class RenderingTests {
	static string Script(object control) {
		return (string)((IDashboardViewerItemControlCallbackEval)control).GetCallbackEval();
	}

	[Fact]
	public void GridRowsCarryDeltasBarsAndTheClickThatFilters() {
		SalesSession session = new SalesSession();
		// Filtering before the grid is built makes its script focus and reselect the South row.
		session.Api.SetMasterFilter(session.Oid, "regions", 0, "South");
		ASPxDashboardGridView grid = new ASPxDashboardGridView(session.Viewer, session.Model<GridDashboardItemViewModel>("regions")) { ID = "grid" };
		string script = Script(grid);
		Assert.Contains(".dxGridView({\"dataSource\":[{\"Region\":\"East\",\"Amount\":5464", script);
		// The variance delta is down with hasPositiveMeaning false and shows the negative amount
		// in parentheses.
		Assert.Contains("\"Variance_Delta\":{\"type\":\"down\",\"hasPositiveMeaning\":false,\"text\":{\"value\":\"($296)\"", script);
		Assert.Contains("\"Amount_Bar\":1,\"Amount_Zero\":0", script);
		// The Amount column points its bar at the Amount_Bar and Amount_Zero helper fields that
		// each row carries.
		Assert.Contains("{\"fieldName\":\"Amount\",\"title\":\"Amount\",\"format\":{\"format\":\"currency\",\"precision\":0,\"currencyCulture\":\"en-US\"},\"tag\":{\"bar\":{\"valueField\":\"Amount_Bar\",\"zeroField\":\"Amount_Zero\"}},\"headerAlignment\":\"left\",\"alignment\":\"right\"}", script);
		// South, the filtered value, is the row at index 2 of the data source.
		Assert.Contains("\"focusedIndex\":2", script);
		// The grid's click sends the row's Region with the flags false, true, the pair that
		// ClientScriptTests shows sending SETMASTERFILTER.
		Assert.Contains("aspxDBVSelect('grid', 'regions', false, true, 0, this.getRowValue(index, 'Region'))", script);
		Assert.Contains("aspxDBVGridViewSelectValues($('#grid').dxGridView('instance'), [{\"fieldName\":\"Region\",\"value\":\"South\"}]);", script);
	}

	[Fact]
	public void ChartSeriesComeFromTheSeriesDimensionAndDrillOnTheArgument() {
		SalesSession session = new SalesSession();
		ASPxDashboardChartControl chart = new ASPxDashboardChartControl(session.Viewer, session.Model<ChartDashboardItemViewModel>("years")) { ID = "chart" };
		string script = Script(chart);
		Assert.Contains(".dxChart({", script);
		// There is one stackedbar series per value of the series dimension: Bikes reads y0 and
		// Parts reads y1 from each argument row.
		Assert.Contains("\"series\":[{\"type\":\"stackedbar\",\"name\":\"Bikes\",\"argumentField\":\"x\",\"valueField\":\"y0\",\"tag\":\"Bikes\"},{\"type\":\"stackedbar\",\"name\":\"Parts\",\"argumentField\":\"x\",\"valueField\":\"y1\",\"tag\":\"Parts\"}]", script);
		Assert.Contains("\"dataSource\":[{\"y0\":2538,\"y1\":2658,\"x\":2011,\"tag\":2011},{\"y0\":3138,\"y1\":3258,\"x\":2012,\"tag\":2012}]", script);
		Assert.Contains("\"argumentAxis\":{\"label\":{\"overlappingBehavior\":{\"mode\":\"stagger\"},\"format\":null},\"type\":\"continuous\"}", script);
		// The chart's click passes the flags true, false, where the grid passes false, true.
		Assert.Contains("aspxDBVSelect('chart', 'years', true, false, 0, point.tag)", script);
		session.Api.PerformDrillDown(session.Oid, "years", 0, 2012);
		string quarters = Script(new ASPxDashboardChartControl(session.Viewer, session.Model<ChartDashboardItemViewModel>("years")) { ID = "chart" });
		// After drilling into 2012 the arguments are quarter dates; JavaScript months count from
		// 0, so new Date(2012,0,1) is 1 January 2012.
		Assert.Contains("{\"y0\":780,\"y1\":810,\"x\":new Date(2012,0,1,0,0,0,0),\"tag\":new Date(2012,0,1,0,0,0,0)}", quarters);
		Assert.Contains("\"format\":{\"format\":\"quarterYear\",\"dateType\":\"full\"}", quarters);
		// The drilled chart renders no click call; ServerTests shows that it can drill no further.
		Assert.DoesNotContain("aspxDBVSelect", quarters);
	}

	[Fact]
	public void PiePointsAreTheArgumentsAndSelectSeveral() {
		SalesSession session = new SalesSession();
		ASPxDashboardPiesViewer pies = new ASPxDashboardPiesViewer(session.Viewer, session.Model<PieDashboardItemViewModel>("categories")) { ID = "pies" };
		string script = Script(pies);
		Assert.Contains(".dxWidgetsViewer({", script);
		Assert.Contains("\"widgetType\":\"pieChart\"", script);
		Assert.Contains("\"data\":[{\"x\":\"Bikes\",\"y\":5676,\"tag\":\"Bikes\"},{\"x\":\"Parts\",\"y\":5916,\"tag\":\"Parts\"}]", script);
		// A click first marks the point in the widget and then sends the pie's argument as the
		// selection.
		Assert.Contains("function(point) { aspxDBVPiesViewerSelectPoints($('#pies').dxWidgetsViewer('instance'), point.tag); aspxDBVSelect('pies', 'categories', false, true, 0, point.tag); }", script);
		Assert.Contains("aspxDBVFormatPieLabel(e, 'ArgumentAndValue')", script);
	}

	[Fact]
	public void CardsAndGaugesShowValuesAgainstTheirTargets() {
		SalesSession session = new SalesSession();
		string cards = Script(new ASPxDashboardCardsViewer(session.Viewer, session.Model<CardDashboardItemViewModel>("cards")) { ID = "cards" });
		Assert.Contains("\"widgetType\":\"card\"", cards);
		Assert.Contains("{\"title\":\"North\",\"mainValue\":{\"type\":\"up\",\"hasPositiveMeaning\":true,\"text\":{\"value\":\"$2,264\",\"useDefaultColor\":false}},\"variableValue1\":{\"type\":\"up\",\"hasPositiveMeaning\":true,\"text\":{\"value\":\"$344\"", cards);
		Assert.Contains("\"title\":\"East\",\"mainValue\":{\"type\":\"down\",\"hasPositiveMeaning\":false", cards);
		Assert.Contains("\"value\":\"-5.14 %\"", cards);
		string gauges = Script(new ASPxDashboardGaugesViewer(session.Viewer, session.Model<GaugeDashboardItemViewModel>("gauges")) { ID = "gauges" });
		Assert.Contains("\"widgetType\":\"circulargauge\"", gauges);
		// The scale runs from 0 to 11592, the needle value, which equals Bikes 5676 plus Parts
		// 5916 in the pie data.
		Assert.Contains("\"geometry\":{\"startAngle\":180,\"endAngle\":0},\"scale\":{\"startValue\":0,\"endValue\":11592", gauges);
		Assert.Contains("\"needles[0]\":{\"value\":11592}", gauges);
		Assert.Contains("\"markers[0]\":{\"value\":11520}", gauges);
		Assert.Contains("\"tickInterval\":2318", gauges);
	}

	[Fact]
	public void RangeSelectorScalesToTheDataAndSetsTheMasterFilter() {
		SalesSession session = new SalesSession();
		string script = Script(new ASPxDashboardRangeSelectorControl(session.Viewer, session.Model<RangeFilterDashboardItemViewModel>("range")) { ID = "range" });
		Assert.Contains(".dxRangeSelector({", script);
		// The scale spans the data's first and last dates: 1 January 2011 to new Date(2012,9,1),
		// which is 1 October 2012 because months count from 0.
		Assert.Contains("\"scale\":{\"marker\":{\"visible\":false},\"startValue\":new Date(2011,0,1,0,0,0,0),\"endValue\":new Date(2012,9,1,0,0,0,0)", script);
		Assert.Contains("aspxDBVSelect('range', 'range', false, true, 0, data);", script);
		// The selection is also written as JSON into rsi when that element exists.
		Assert.Contains("if(rsi) { rsi.value = _aspxToJson(data); }", script);
	}

	[Fact]
	public void PivotTotalsAreTheDashboardsOwnNotSumsOfCells() {
		SalesSession session = new SalesSession();
		ASPxDashboardPivotControl pivot = new ASPxDashboardPivotControl(session.Viewer, session.Model<PivotDashboardItemViewModel>("pivot"));
		string html = (string)((IDashboardViewerItemControlCallbackResult)pivot).GetCallbackResult();
		// Line breaks and tabs are stripped so the expected row can match the rendered table as
		// one string.
		Assert.Contains("<th>North</th><td>136.5</td><td>146.5</td><td>141.5</td>", html.Replace("\n", "").Replace("\t", "").Replace("\r", ""));
		Assert.Contains("<th>Grand Total</th><td>236.5</td><td>246.5</td><td>241.5</td>", html.Replace("\n", "").Replace("\t", "").Replace("\r", ""));
	}
}
