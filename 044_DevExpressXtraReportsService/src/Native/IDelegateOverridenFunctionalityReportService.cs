/*
 * Lists the callbacks the report pipeline can make into a customizable service. They cover layout
 * save and load, data source registration and filling, creating a report by name, custom identity
 * handling, custom control properties, clearing and wizard naming. ReportService implements each
 * one explicitly and forwards it to a protected virtual method.
 */
using System.Collections.Generic;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.Printing.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Native {
	public interface IDelegateOverridenFunctionalityReportService {
		void SaveReportLayout(string reportName, byte[] layoutData);
		byte[] LoadReportLayout(string reportName);
		void RegisterDataSources(XtraReport report, string reportName);
		void FillDataSources(XtraReport report, string reportName, bool isDesignActive);
		XtraReport CreateReportByName(string reportName);
		/// <summary>
		/// Try pattern: a true result means the report was supplied in result.
		/// </summary>
		bool TryCustomProcessInstanceIdentity(InstanceIdentity identity, out XtraReport result);
		void FillCustomProperties(string reportName, XRControl control, IDictionary<string, object> properties);
		void ClearReport(XtraReport report, string reportName);
		string CreateNewWizardGeneratedReportName();
		bool IsWizardGeneratedReportName(string reportName);
	}
}
