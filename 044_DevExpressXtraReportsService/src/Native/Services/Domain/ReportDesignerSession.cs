using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.Services.Domain {
    /// <summary>
    /// A report open in a remote designer; calls on one session are serialized on SyncRoot.
    /// </summary>
    public class ReportDesignerSession {
        readonly object syncRoot = new object();

        public ReportDesignerSession(XtraReport report, string reportName) {
            Report = report;
            ReportName = reportName;
        }
        public XtraReport Report { get; private set; }
        public string ReportName { get; private set; }
        public object SyncRoot { get { return syncRoot; } }
    }
}
