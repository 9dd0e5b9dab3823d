// Example: the WCF host of the report service (ServiceHost over BasicHttpBinding on 127.0.0.1), a sample report, and a client that calls it.
using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.ServiceModel;
using System.Text;
using System.Threading;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;
using DevExpress.XtraReports.Parameters;
using DevExpress.XtraReports.Service;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace ReportServiceHost {
	/// <summary>A report of an application that uses the service: orders, one line each.</summary>
	public class OrdersReport : XtraReport {
		public OrdersReport() {
			Name = "OrdersReport";
			var minAmount = new Parameter { Name = "MinAmount", Type = typeof(decimal), Value = 0m, Description = "Smallest amount" };
			Parameters.Add(minAmount);
			DataSource = CreateOrders(60);
			DataMember = "Orders";
			var header = new ReportHeaderBand { Name = "ReportHeader", HeightF = 50 };
			new XRLabel { Name = "xrTitle", Text = "Orders", BoundsF = new RectangleF(0, 0, 300, 25), Parent = header };
			var min = new XRLabel { Name = "xrMinAmount", BoundsF = new RectangleF(300, 0, 200, 25), Parent = header };
			min.DataBindings.Add(new XRBinding("Text", minAmount, null, "from {0}"));
			var detail = new DetailBand { Name = "Detail", HeightF = 25 };
			var customer = new XRLabel { Name = "xrCustomer", BoundsF = new RectangleF(0, 0, 300, 25), Parent = detail };
			customer.DataBindings.Add(new XRBinding("Text", DataSource, "Orders.Customer"));
			var amount = new XRLabel { Name = "xrAmount", BoundsF = new RectangleF(300, 0, 100, 25), Parent = detail };
			amount.DataBindings.Add(new XRBinding("Text", DataSource, "Orders.Amount", "{0:0.00}"));
			header.Parent = this;
			detail.Parent = this;
		}
		static DataSet CreateOrders(int count) {
			var dataSet = new DataSet("OrdersData");
			DataTable table = dataSet.Tables.Add("Orders");
			table.Columns.Add("Customer", typeof(string));
			table.Columns.Add("Amount", typeof(decimal));
			for(int i = 1; i <= count; i++)
				table.Rows.Add("Customer " + i, i * 10.5m);
			return dataSet;
		}
	}

	public static class Program {
		public static ServiceHost Start(string address) {
			var host = new ServiceHost(typeof(ReportService), new Uri(address));
			host.AddServiceEndpoint(typeof(IReportService), CreateBinding(), "");
			host.Open();
			return host;
		}
		public static BasicHttpBinding CreateBinding() {
			return new BasicHttpBinding { MaxReceivedMessageSize = 64 * 1024 * 1024, SendTimeout = TimeSpan.FromMinutes(2), ReceiveTimeout = TimeSpan.FromMinutes(2) };
		}
		public static IReportService CreateClient(string address) {
			return new ChannelFactory<IReportService>(CreateBinding(), new EndpointAddress(address)).CreateChannel();
		}
		public static void WaitForBuild(IReportService client, DocumentId documentId) {
			for(int i = 0; i < 600 && client.GetBuildStatus(documentId).Status == TaskStatus.InProgress; i++)
				Thread.Sleep(50);
		}

		/// <summary>Hosts the service and, as a client, builds the sample report, fetches a page, exports it and edits it in a design session.</summary>
		public static int Main(string[] args) {
			string address = args.Length > 0 ? args[0] : Environment.GetEnvironmentVariable("REPORT_SERVICE_URL") ?? "http://127.0.0.1:8733/ReportService";
			using(ServiceHost host = Start(address)) {
				Console.WriteLine("Report service at " + address);
				IReportService client = CreateClient(address);
				var identity = new InstanceIdentity(typeof(OrdersReport).FullName);
				foreach(ReportParameter p in client.GetReportParameters(identity).Parameters)
					Console.WriteLine("Parameter {0} = {1}", p.Name, p.Value);
				DocumentId documentId = client.StartBuild(identity, new ReportBuildArgs { Parameters = new[] { new ReportParameter { Path = "MinAmount", Value = 100m } } });
				WaitForBuild(client, documentId);
				BuildStatus status = client.GetBuildStatus(documentId);
				Console.WriteLine("Build {0}, {1} pages", status.Status, status.PageCount);
				Console.WriteLine("Page 1: " + client.GetPage(documentId, 0, PageCompatibility.WPF).Substring(0, 120) + "...");
				ExportId exportId = client.StartExport(documentId, new DocumentExportArgs { Format = ExportFormat.Csv });
				while(client.GetExportStatus(exportId).Status == TaskStatus.InProgress)
					Thread.Sleep(50);
				using(var reader = new StreamReader(client.GetExportedDocument(exportId), Encoding.UTF8))
					Console.WriteLine("CSV export, first lines:\n" + string.Join("\n", reader.ReadToEnd().Split('\n'), 0, 3));
				ReportDesignerPage page = client.StartDesign(identity, DevExpress.Xpf.Printing.XamlExport.XamlCompatibility.WPF);
				string markup = client.InvokeReportEditing(page.ReportSessionId, new EditActionBase[] { new MoveControlAction { ControlName = "xrAmount", OffsetX = 96, OffsetY = 0 } });
				Console.WriteLine("After moving xrAmount one inch right: " + markup.Substring(markup.IndexOf("Tag=\"XRLabel:xrAmount\"")).Split('/')[0]);
				client.ClearReport(page.ReportSessionId);
				client.ClearDocument(documentId);
			}
			return 0;
		}
	}
}
