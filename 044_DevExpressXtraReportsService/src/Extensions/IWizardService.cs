/*
 * Declares two wizard extension points: one creates and recognizes wizard report names, the other
 * receives each new report's name, model and layout bytes.
 */
using DevExpress.Data.XtraReports.Wizard;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Extensions {
	public interface IWizardReportNameGenerator {
		string Generate();
		bool IsGenerated(string reportName);
	}

	public interface IWizardReportProcessor {
		void OnAddNewReport(string reportName, ReportModel model, byte[] layout);
	}
}
