using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native {
    /// <summary>
    /// How a created report is handled after use: disposed by its consumer, and whether its
    /// document is built anew even if it has pages.
    /// </summary>
    public class ReportConfiguration {
        public bool Dispose { get; set; }
        public bool ForceCreateDocument { get; set; }
    }

    public class ConfiguredReport {
        /// <summary>
        /// A report handed in by a resolver belongs to it, so it is neither disposed nor forced.
        /// </summary>
        public ConfiguredReport(XtraReport report)
            : this(report, new ReportConfiguration()) {
        }
        public ConfiguredReport(XtraReport report, ReportConfiguration configuration) {
            Report = report;
            Configuration = configuration;
        }
        public XtraReport Report { get; private set; }
        public ReportConfiguration Configuration { get; private set; }
    }
}
