/*
 * Opens one session on a dashboard server for the example Sales dashboard and hands it to the
 * tests, together with a minimal viewer that reads item data for that session.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Threading;
using DashboardHost;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web.Native;
using DevExpress.XtraDashboard.Web.Rendering;
using DevExpress.XtraDashboard.Web.Server;

// The example's dashboard file and data on the viewer's session server, as the viewer drives it.
public class SalesSession {
	public static string Root {
		get {
			string dir = Path.GetDirectoryName(typeof(SalesSession).Assembly.Location);
			while(!File.Exists(Path.Combine(dir, "Enterprise.slnx"))) dir = Path.GetDirectoryName(dir);
			return dir;
		}
	}
	public static string SalesFile { get { return Path.Combine(Root, "stubs", "DashboardHost", "App_Data", "Sales.xml"); } }
	public readonly DashboardServer Server;
	public readonly IDashboardServer Api;
	public readonly string DashboardId;
	public readonly Guid Oid;
	public SalesSession() : this(new DashboardServer()) { }
	public SalesSession(DashboardServer server) {
		Server = server;
		// Fixes the culture of the current thread so that currency and number text matches the
		// en-US strings the tests expect.
		Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.GetCultureInfo("en-US");
		Api = Server;
		ILocalDashboardServer local = Server;
		// Only the data source named Sales gets data; any other name gets null.
		local.LoadDataSource += (id, name, isLoaded, time) => name == "Sales" ? SalesData.Create() : null;
		DashboardId = local.GetDashboardId(SalesFile);
		Oid = Api.CreateDashboardSession(DashboardId);
	}
	public DataView Data(string item) { return (DataView)Api.GetServerItemData(Oid, item).DataSource; }
	public T Model<T>(string item) where T : DashboardItemViewModel { return (T)Api.GetServerItem(Oid, item); }
	/// <summary>
	/// Each read makes a new SessionViewer, which never reports a viewer callback and has no render
	/// helper.
	/// </summary>
	public IASPxDashboardViewer Viewer { get { return new SessionViewer(this); } }
	class SessionViewer : IASPxDashboardViewer {
		readonly SalesSession session;
		public SessionViewer(SalesSession session) { this.session = session; }
		public DashboardServerData GetDashboardItemData(string itemName) { return session.Api.GetServerItemData(session.Oid, itemName); }
		public bool IsViewerCallback { get { return false; } }
		public DashboardRenderHelper RenderHelper { get { return null; } }
		public string ClientInstanceName { get { return "viewer"; } }
	}
}
