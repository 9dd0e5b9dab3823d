/*
 * Declares a store of designer sessions. AddReport returns a ReportSessionId, ProcessReport runs a
 * callback on that session and returns its result, and Remove drops the session.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Domain {
	using System;
	using DevExpress.XtraReports.ServiceModel.DataContracts;
	using DevExpress.XtraReports.UI;


	public interface IReportSessionContainerService {
		ReportSessionId AddReport(XtraReport report, string reportName);
		T ProcessReport<T>(ReportSessionId reportId, Func<ReportDesignerSession, T> action);
		void Remove(ReportSessionId reportId);
		bool ContainsReportSessionId(string id);
	}
}
