/*
 * Declares storage of report layouts as byte arrays, saved and loaded by report name.
 */
namespace DevExpress.XtraReports.Service.Extensions {
	public interface IDesignerReportStore {
		void SaveLayout(string reportName, byte[] layoutData);
		byte[] LoadLayout(string reportName);
	}
}
