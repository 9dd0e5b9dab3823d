using DevExpress.XtraReports.LightSwitch.Server.Entities;
using DevExpress.XtraReports.LightSwitch.Server.Native;

namespace DevExpress.XtraReports.LightSwitch.Server {
	/// <summary>
	/// The "XtraReportsServiceData" data source of a LightSwitch application: inserting a message
	/// record runs the report-service call it carries and leaves the answer in the record.
	/// </summary>
	public class XtraReportsServiceData {
		int lastId;

		public void InsertMessageEnvelope(MessageEnvelope messageEnvelope) {
			ReportServiceInvoker.Invoke(messageEnvelope);
			messageEnvelope.Id = ++lastId;
			messageEnvelope.RowVersion++;
		}
	}
}
