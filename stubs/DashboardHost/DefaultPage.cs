// The host page's code: gives the viewer the "Sales" data when it asks for it.
using System;
using System.Data;
using System.Web.UI;
using DevExpress.XtraDashboard.Web;

namespace DashboardHost {
	public class DefaultPage : Page {
		protected void OnDataLoading(object sender, ASPxDashboardViewerDataLoadingEventArgs e) {
			if(e.DataSourceName == "Sales")
				e.Data = SalesData.Create();
		}
	}
	public static class SalesData {
		public static DataTable Create() {
			DataTable table = new DataTable("Sales");
			table.Columns.Add("Region", typeof(string));
			table.Columns.Add("Category", typeof(string));
			table.Columns.Add("Date", typeof(DateTime));
			table.Columns.Add("Amount", typeof(decimal));
			table.Columns.Add("Target", typeof(decimal));
			string[] regions = { "North", "South", "East" };
			string[] categories = { "Bikes", "Parts" };
			for(int year = 2011; year <= 2012; year++)
				for(int quarter = 0; quarter < 4; quarter++)
					for(int r = 0; r < regions.Length; r++)
						for(int c = 0; c < categories.Length; c++) {
							decimal amount = 100 * (r + 1) + 10 * (c + 1) + quarter + (year - 2011) * 50;
							table.Rows.Add(regions[r], categories[c], new DateTime(year, quarter * 3 + 1, 15), amount, 120 * (r + 1));
						}
			return table;
		}
	}
}
