/*
 * PageTests check that the viewer control refuses construction with LicenseException, both
 * directly and inside a page served by a separately started host. They also check that the layout
 * becomes nested panes sized by their share. ServerTests cover dashboard ids, session lifetime,
 * which items a master filter or drill-down recomputes, and rebuilding a dropped dashboard
 * instance with its filter and drill-down state.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Net.Sockets;
using DashboardHost;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web;
using DevExpress.XtraDashboard.Web.Controls;
using DevExpress.XtraDashboard.Web.Internal;
using DevExpress.XtraDashboard.Web.Rendering;
using DevExpress.XtraDashboard.Web.Server;
using Xunit;

public class PageTests {
	[Fact]
	public void ThePageShowsThatTheViewerFindsNoLicence() {
		Assert.Throws<LicenseException>(() => new ASPxDashboardViewer());
		// Binding to port 0 lets the system pick a free port, which is released again so the host
		// can take it.
		TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
		probe.Start();
		int port = ((IPEndPoint)probe.LocalEndpoint).Port;
		probe.Stop();
		string app = Path.Combine(SalesSession.Root, "stubs", "DashboardHost");
		string server = Path.Combine(SalesSession.Root, "stubs", "AspNetHost", "bin", "Debug", "net48", "AspNetHost.exe");
		Process host = Process.Start(new ProcessStartInfo("mono", string.Format("\"{0}\" {1} \"{2}\"", server, port, app)) { UseShellExecute = false, RedirectStandardOutput = true });
		try {
			// Reading the first output line waits until the host reports that it is serving before
			// the request is made.
			Assert.StartsWith("Serving", host.StandardOutput.ReadLine());
			using(HttpClient client = new HttpClient { Timeout = TimeSpan.FromMinutes(3) }) {
				HttpResponseMessage response = client.GetAsync("http://127.0.0.1:" + port + "/Default.aspx").Result;
				string page = response.Content.ReadAsStringAsync().Result;
				// The exception from the viewer's constructor shows up as a 500 page naming
				// LicenseException and the constructor.
				Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode);
				Assert.Contains("LicenseException", page);
				Assert.Contains("ASPxDashboardViewer..ctor", page);
			}
		} finally {
			// The host is killed in the finally so a failed assertion does not leave it running.
			host.Kill();
			host.WaitForExit();
		}
	}

	[Fact]
	public void TheLayoutBecomesRowsOfPanesSizedByTheirShare() {
		SalesSession session = new SalesSession();
		DashboardPanesCreator creator = new DashboardPanesCreator(session.Api.GetLayoutItems(session.Oid).ToList());
		Assert.Equal(DashboardPaneOrientation.Vertical, creator.Orientation);
		// Rounding to six places hides floating-point error in the computed shares.
		Assert.Equal(new[] { 0.5, 0.3, 0.2 }, creator.Panes.Select(p => Math.Round(p.Size, 6)));
		Assert.Equal(new[] { "regions", "years" }, creator.Panes[0].Panes.Select(p => p.Name));
		Assert.Equal(new[] { 0.4, 0.6 }, creator.Panes[0].Panes.Select(p => Math.Round(p.Size, 6)));
		Assert.Equal(new[] { "categories", "cards", "gauges" }, creator.Panes[1].Panes.Select(p => p.Name));
		Assert.Empty(creator.Panes[1].Panes[0].Panes);
	}
}

public class ServerTests {
	[Fact]
	public void FilesGetIdsAndSessionsLiveUntilDestroyed() {
		SalesSession session = new SalesSession();
		ILocalDashboardServer local = session.Server;
		string copy = Path.Combine(Path.GetTempPath(), "dashboard-copy-" + Guid.NewGuid() + ".xml");
		File.Copy(SalesSession.SalesFile, copy);
		try {
			Assert.Equal("dashboard0", session.DashboardId);
			// Ids are handed out in the order files are first seen, and a path already seen gets
			// its old id back.
			Assert.Equal("dashboard1", local.GetDashboardId(copy));
			Assert.Equal("dashboard0", local.GetDashboardId(SalesSession.SalesFile));
			Assert.True(session.Api.IsDashboardSessionValid(session.Oid));
			Assert.Equal(new[] { "regions", "years", "categories", "cards", "gauges", "pivot", "range" }, session.Api.GetLayoutItems(session.Oid).Select(i => i.Name));
			Assert.IsType<GridDashboardItemViewModel>(session.Api.GetServerItem(session.Oid, "regions"));
			session.Api.DestroyDashboardSession(session.Oid);
			Assert.False(session.Api.IsDashboardSessionValid(session.Oid));
			Assert.Throws<DashboardServerInvalidOidException>(() => session.Api.GetLayoutItems(session.Oid));
			// A dashboard file that does not exist gives Guid.Empty instead of a session.
			Assert.Equal(Guid.Empty, session.Api.CreateDashboardSession(local.GetDashboardId(Path.Combine(Path.GetTempPath(), "missing.xml"))));
		} finally {
			File.Delete(copy);
		}
	}

	/// <summary>
	/// Returns the key column of the first row whose column equals the value under object.Equals,
	/// so the value's type must match the column's type; with no match it throws
	/// KeyNotFoundException.
	/// </summary>
	static decimal Amount(DataView view, string column, string key, object value) {
		foreach(DataRowView row in view)
			if(object.Equals(row[column], value)) return (decimal)row[key];
		throw new KeyNotFoundException(value.ToString());
	}

	[Fact]
	public void MasterFilterAndDrillDownRecomputeTheItemsTheyAffect() {
		SalesSession session = new SalesSession();
		Assert.Equal(5676m, Amount(session.Data("categories"), "Category", "Amount_0", "Bikes"));
		string[] affected = session.Api.SetMasterFilter(session.Oid, "regions", 0, "North");
		// Filtering regions recomputes every other item, and ClearMasterFilter returns the same
		// list.
		Assert.Equal(new[] { "years", "categories", "cards", "gauges", "range", "pivot" }, affected);
		// Under North, Bikes falls from 5676 to 1092.
		Assert.Equal(1092m, Amount(session.Data("categories"), "Category", "Amount_0", "Bikes"));
		Assert.Equal(new object[] { "North" }, session.Api.GetServerItemData(session.Oid, "regions").SelectedValues);
		Assert.Equal(ButtonState.Enabled, session.Model<GridDashboardItemViewModel>("regions").ClearMasterFilterState);
		Assert.Equal(new[] { "years", "categories", "cards", "gauges", "range", "pivot" }, session.Api.ClearMasterFilter(session.Oid, "regions"));
		Assert.Equal(5676m, Amount(session.Data("categories"), "Category", "Amount_0", "Bikes"));

		// Drilling down affects only the chart itself, which then shows the four quarters of 2012.
		Assert.Equal(new[] { "years" }, session.Api.PerformDrillDown(session.Oid, "years", 0, 2012));
		DataView quarters = session.Data("years");
		Assert.Equal(4, quarters.Count);
		Assert.Equal(new DateTime(2012, 1, 1), quarters[0]["Date"]);
		Assert.Equal(ButtonState.Active, session.Model<ChartDashboardItemViewModel>("years").DrillUpState);
		Assert.False(session.Model<ChartDashboardItemViewModel>("years").CanPerformDrillDown);
		Assert.Equal(new[] { "years" }, session.Api.PerformDrillUp(session.Oid, "years"));
		Assert.Equal(2, session.Data("years").Count);

		session.Api.SetMasterFilter(session.Oid, "range", 0, new System.Collections.ArrayList { new DateTime(2012, 1, 1), new DateTime(2012, 12, 1) });
		// The range filter from January to December 2012 leaves Bikes at 3138, the same as the
		// chart's 2012 Bikes bar.
		Assert.Equal(3138m, Amount(session.Data("categories"), "Category", "Amount_0", "Bikes"));
		// A master filter set on the years chart reports no affected items.
		Assert.Empty(session.Api.SetMasterFilter(session.Oid, "years", 0, 2011));
	}

	/// <summary>
	/// Keeps the last session the server creates so the test can drop its dashboard instance
	/// directly.
	/// </summary>
	class CapturingServer : DashboardServer {
		public DashboardServerSession Last;
		protected override DashboardServerSession CreateServerSession(IDashboardCreator creator, string dashboardId) {
			return Last = base.CreateServerSession(creator, dashboardId);
		}
	}

	[Fact]
	public void ADroppedInstanceIsRebuiltWithItsFilterAndDrillDown() {
		CapturingServer server = new CapturingServer();
		SalesSession session = new SalesSession(server);
		session.Api.SetMasterFilter(session.Oid, "regions", 0, "East");
		session.Api.PerformDrillDown(session.Oid, "years", 0, 2011);
		// The next reads rebuild the instance, still filtered to East and drilled into 2011: four
		// quarters, and Bikes at 2692.
		server.Last.ClearDashboardInstance();
		Assert.Equal(4, session.Data("years").Count);
		Assert.Equal(2692m, Amount(session.Data("categories"), "Category", "Amount_0", "Bikes"));
		Assert.Equal(new object[] { "East" }, session.Api.GetServerItemData(session.Oid, "regions").SelectedValues);
	}
}
