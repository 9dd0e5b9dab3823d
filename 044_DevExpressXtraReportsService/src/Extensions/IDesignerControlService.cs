/*
 * Declares a hook that writes custom properties for one control of a named report into a
 * dictionary the caller supplies.
 */
using System.Collections.Generic;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Extensions {
	public interface IDesignerControlService {
		void FillCustomProperties(string reportName, XRControl control, IDictionary<string, object> properties);
	}
}
