/*
 * Declares lookup of an XtraReport by name, with a flag saying whether parameters are wanted.
 */
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Extensions {
	public interface IReportResolver {
		XtraReport Resolve(string reportName, bool getParameters);
	}
}
