using System;
using System.Globalization;
using System.Threading;
using DevExpress.Data.Browsing;
using DevExpress.Xpf.Printing.Service.Native.Services;
using DevExpress.XtraReports.Native.Data;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.LightSwitch.Server.Native.Services {
	/// <summary>
	/// The report service operations a LightSwitch client can send in a message record, by the
	/// names of the service's methods.
	/// </summary>
	static class ReportServiceOperaitionNames {
		public const string GetReportParametersMethodName = "GetReportParameters";
		public const string StartBuildMethodName = "StartBuild";
		public const string StopBuildNameMethodName = "StopBuild";
		public const string GetBuildStatusNameMethodName = "GetBuildStatus";
		public const string GetPagesMethodName = "GetPages";
		public const string GetDocumentDataMethodName = "GetDocumentData";
		public const string ClearDocumentMethodName = "ClearDocument";
		public const string StartPrintMethodName = "StartPrint";
		public const string StopPrintMethodName = "StopPrint";
		public const string GetPrintStatusMethodName = "GetPrintStatus";
		public const string GetPrintDocumentMethodName = "GetPrintDocument";
		public const string StartExportMethodName = "StartExport";
		public const string GetExportStatusMethodName = "GetExportStatus";
		public const string GetExportedDocumentMethodName = "GetExportedDocument";
	}

	/// <summary>
	/// Cleans nothing: the LightSwitch server keeps no documents past the application's life.
	/// </summary>
	class StubCleanService : ICleanService {
		public void Clean() {
		}
	}

	/// <summary>
	/// Background threads for builds started by a web request, running in the request's culture.
	/// </summary>
	class ThreadWebFactoryService : IThreadFactoryService {
		public Thread Start(Action action) {
			CultureInfo culture = Thread.CurrentThread.CurrentCulture;
			CultureInfo uiCulture = Thread.CurrentThread.CurrentUICulture;
			var thread = new Thread(() => {
				Thread.CurrentThread.CurrentCulture = culture;
				Thread.CurrentThread.CurrentUICulture = uiCulture;
				action();
			}) { IsBackground = true };
			thread.Start();
			return thread;
		}
	}

	/// <summary>
	/// Field-list data context over LightSwitch data: the lists are filled, since an entity's
	/// properties are known only from its rows.
	/// </summary>
	class LSDataContextService : XRDataContextServiceBase {
		public LSDataContextService(XtraReport report)
			: base(report) {
		}
		protected override DataContext CreateDataContextInternal(DataContextOptions options) {
			return new XRDataContextBase(options.UseCalculatedFields ? CalculatedFields : null, SuppressListFilling);
		}
	}
}

namespace DevExpress.XtraReports.LightSwitch.Server.Native.Services.Factory {
	using System.Linq;
	using DevExpress.XtraReports.Service.Native.Factories;
	using DevExpress.XtraReports.Service.Native.Services.Factories;

	/// <summary>
	/// Creates the reports of the LightSwitch application and has their LightSwitch data sources
	/// filled from the data workspace.
	/// </summary>
	class LSReportFactory : ReportFactory {
		public LSReportFactory(IDocumentBuildFactory documentBuildFactory)
			: base(documentBuildFactory) {
		}
		public override XtraReport Create(Type reportType) {
			XtraReport report = base.Create(reportType);
			foreach(LightSwitchDataSource dataSource in new DataSourceCollector(report).Collect().OfType<LightSwitchDataSource>())
				dataSource.FillDataSource += DataSupplier.FillDataSource;
			return report;
		}
	}
}
