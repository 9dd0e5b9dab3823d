/*
 * Declares an extension point that works on a report and its name: one call registers its data
 * sources, and another fills them, told whether a design session is active.
 */
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;
using DevExpress.Data.XtraReports.ServiceModel.DataContracts;

namespace DevExpress.XtraReports.Service.Extensions {
	public interface IDataSourceService {
		void RegisterDataSources(XtraReport report, string reportName);
		void FillDataSources(XtraReport report, string reportName, bool isDesignSessionActive);
	}
}
