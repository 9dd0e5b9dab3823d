/*
 * Tests how the session server asks its host for data and connections, and how formats, messages
 * and images reach the client. The host answers through two events on ILocalDashboardServer:
 * LoadDataSource supplies a data set or null, and ConfigureDataConnection may replace the
 * connection parameters read from the dashboard file. FormatAndResourceTests turn view-model
 * formats into client format objects, build nested JSON from dotted JSValues keys, and read
 * localized strings and image properties.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using DashboardHost;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Rendering;
using DevExpress.XtraDashboard.Web.Server;
using Xunit;

public class HostDataTests {
	[Fact]
	public void DataIsAskedOfTheHostOnceAndSharedByTheDashboardsSessions() {
		DashboardServer server = new DashboardServer();
		IDashboardServer api = server;
		ILocalDashboardServer local = server;
		List<string> calls = new List<string>();
		// The handler records each request and returns data only when nothing is loaded yet, so a
		// null on the second request must leave the first data in use.
		local.LoadDataSource += (id, name, isLoaded, time) => {
			calls.Add(id + ":" + name + ":" + isLoaded + ":" + (time == DateTime.MinValue ? "never" : "before"));
			return isLoaded ? null : SalesData.Create();
		};
		string id0 = local.GetDashboardId(SalesSession.SalesFile);
		Guid first = api.CreateDashboardSession(id0), second = api.CreateDashboardSession(id0);
		Assert.Equal(3, ((DataView)api.GetServerItemData(first, "regions").DataSource).Count);
		Assert.Equal(3, ((DataView)api.GetServerItemData(second, "regions").DataSource).Count);
		// The first session brings a load with isLoaded False and DateTime.MinValue; the second
		// asks again with True and a real time, gets null, and still reads the same three rows.
		Assert.Equal(new[] { "dashboard0:Sales:False:never", "dashboard0:Sales:True:before" }, calls);
	}

	[Fact]
	public void TheHostMayPointADataConnectionAtAnotherFile() {
		string dir = Path.Combine(Path.GetTempPath(), "dashboard-" + Guid.NewGuid());
		Directory.CreateDirectory(dir);
		try {
			File.WriteAllText(Path.Combine(dir, "shop.xml"), "<Dashboard><Connections><Connection Name=\"orders\" FileName=\"orders.csv\" /></Connections>" +
				"<DataSources><DataSource Name=\"Orders\" Connection=\"orders\" /></DataSources><Items><Grid Name=\"products\" DataSource=\"Orders\">" +
				"<Dimension DataMember=\"Product\" /><Measure DataMember=\"Quantity\" /></Grid></Items><Layout><Item Name=\"products\" Right=\"1\" Bottom=\"1\" /></Layout></Dashboard>");
			File.WriteAllText(Path.Combine(dir, "orders.csv"), "Product,Quantity:int\nTea,1\nTea,2\n");
			File.WriteAllText(Path.Combine(dir, "archive.csv"), "Product,Quantity:int\nCoffee,5\nTea,7\nCoffee,1\n");
			DashboardServer server = new DashboardServer();
			ILocalDashboardServer local = server;
			List<string> asked = new List<string>();
			// Records the file name read from the dashboard and answers with archive.csv, whose
			// rows are then all the grid shows.
			local.ConfigureDataConnection += (id, name, parameters) => {
				CsvFileConnectionParameters csv = (CsvFileConnectionParameters)parameters;
				asked.Add(id + ":" + name + ":" + Path.GetFileName(csv.FileName));
				return new CsvFileConnectionParameters(Path.Combine(dir, "archive.csv"));
			};
			IDashboardServer api = server;
			Guid oid = api.CreateDashboardSession(local.GetDashboardId(Path.Combine(dir, "shop.xml")));
			DataView rows = (DataView)api.GetServerItemData(oid, "products").DataSource;
			Assert.Equal(new[] { "dashboard0:orders:orders.csv" }, asked);
			// archive.csv gives Coffee 5 + 1 = 6 and Tea 7; the orders.csv total for Tea, 1 + 2 =
			// 3, never appears.
			Assert.Equal("Coffee", rows[0]["Product"]);
			Assert.Equal(6m, rows[0]["Quantity"]);
			Assert.Equal(7m, rows[1]["Quantity"]);
		} finally {
			Directory.Delete(dir, true);
		}
	}
}

public class FormatAndResourceTests {
	[Fact]
	public void NumbersAndDatesBecomeClientFormats() {
		ValueFormatViewModel money = new ValueFormatViewModel { NumericFormat = new NumericFormatViewModel { FormatType = NumericFormatType.Currency, Unit = DataItemNumericUnit.Thousands, Precision = 1, CurrencyCulture = "en-GB", ForcePlusSing = true } };
		// Unit Thousands is written as "K" and ForcePlusSing as "plus".
		Assert.Equal("{\"format\":\"currency\",\"precision\":1,\"unit\":\"K\",\"plus\":true,\"currencyCulture\":\"en-GB\"}", DevExpress.Web.ASPxClasses.Internal.HtmlConvertor.ToJSON(DashboardFormatToJSFormat.ToJS(money)));
		ValueFormatViewModel share = new ValueFormatViewModel { NumericFormat = new NumericFormatViewModel { FormatType = NumericFormatType.Percent, Unit = DataItemNumericUnit.Millions, Precision = 2 } };
		JSClientNumericFormat percent = (JSClientNumericFormat)DashboardFormatToJSFormat.ToJS(share);
		// The percent format carries three properties, against five for the currency format.
		Assert.Equal(3, percent.PropertiesCount);
		// A General numeric format yields no client format at all.
		Assert.Null(DashboardFormatToJSFormat.ToJS(new ValueFormatViewModel { NumericFormat = new NumericFormatViewModel { FormatType = NumericFormatType.General } }));
		JSClientDateTimeFormat month = (JSClientDateTimeFormat)DashboardFormatToJSFormat.ToJS(new ValueFormatViewModel { DateTimeFormat = new DateTimeFormatViewModel { GroupInterval = DateTimeGroupInterval.Month, MonthFormat = MonthFormat.Abbreviated } });
		Assert.Equal("month/abbr", month.format + "/" + month.dateType);
		JSValues values = new JSValues();
		// Dotted keys nest, so a.b.c and a.d share one "a" object, and after removing e.f nothing
		// of e is left in the JSON.
		values["a.b.c"] = 1;
		values["a.d"] = "x";
		values["e.f"] = null;
		values.RemoveValue("e.f");
		Assert.Equal("{\"a\":{\"b\":{\"c\":1},\"d\":\"x\"}}", values.ToJSON());
	}

	[Fact]
	public void CheckingOrRemovingAPathUnderAPlainValueKeepsIt() {
		JSValues values = new JSValues();
		values["a"] = 1;
		// Under a plain value a deeper path counts as absent, and removing one changes nothing.
		Assert.False(values.HasValue("a.b"));
		values.RemoveValue("a.c");
		Assert.Equal("{\"a\":1}", values.ToJSON());
	}

	[Fact]
	public void MessagesComeFromTheResourcesAndImagesFromTheImageList() {
		Assert.Equal("The specified dashboard file is not valid.", DashboardViewerLocalizer.GetString(DashboardViewerStringId.InvalidXmlFile));
		Assert.StartsWith("<b>Dashboard Viewer: The current browser version is not supported.", DashboardViewerLocalizer.GetString(DashboardViewerStringId.IncompatibleBrowser));
		DashboardViewerImages images = new DashboardViewerImages(null);
		// The URL set on ClearMasterFilter is what dbvCMFilter returns afterwards, while
		// dbvDrillUp keeps its built-in size and tooltip.
		images.ClearMasterFilter.Url = "~/clear.png";
		DevExpress.Web.ASPxClasses.ImageProperties drillUp = images.GetImageProperties(null, "dbvDrillUp");
		Assert.Equal("11px/14px/Drill Up", drillUp.Width + "/" + drillUp.Height + "/" + drillUp.ToolTip);
		Assert.Equal("~/clear.png", images.GetImageProperties(null, "dbvCMFilter").Url);
		Assert.Null(images.GetImageProperties(null, "dbvCMOthers").ToolTip);
		Assert.NotNull(typeof(ASPxDashboardViewer).Assembly.GetManifestResourceStream("DevExpress.XtraDashboard.Web.Images.dbvDrillUp.png"));
	}
}
