/*
 * Stores report designer sessions in memory, keyed by newly generated session ids. AddReport
 * creates a session, and ProcessReport runs a caller's function while holding that session's lock.
 * Remove takes a session out and disposes its report. A concurrent dictionary lets different
 * sessions be used in parallel, while each session's SyncRoot keeps work on one session in
 * sequence.
 */
using System;
using System.Collections.Concurrent;
using System.Diagnostics;
using System.Linq;
using DevExpress.Utils;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.Services.Domain {
    class InMemoryReportSessionContainerService : IReportSessionContainerService {
        /// <summary>
        /// The concurrency level equals the processor count, and the initial capacity is 1.
        /// </summary>
        readonly ConcurrentDictionary<ReportSessionId, ReportDesignerSession> container = new ConcurrentDictionary<ReportSessionId, ReportDesignerSession>(Environment.ProcessorCount, 1);

        public virtual ReportSessionId AddReport(XtraReport report, string reportName) {
            Guard.ArgumentNotNull(report, "report");
            Guard.ArgumentIsNotNullOrEmpty(reportName, "reportName");
            var reportId = ReportSessionId.GenerateNew();
            // The id is freshly generated, so this indexer assignment adds a new entry.
            container[reportId] = new ReportDesignerSession(report, reportName);
            return reportId;
        }

        public virtual T ProcessReport<T>(ReportSessionId reportId, Func<ReportDesignerSession, T> action) {
            ReportDesignerSession designerSession = null;
            // An unknown id does not throw: the action is called with null, so actions must handle
            // a missing session. A known session stays locked for the whole action, so slow work
            // there holds up other callers of the same session.
            if(container.TryGetValue(reportId, out designerSession))
                lock(designerSession.SyncRoot)
                    return action(designerSession);
            else
                return action(null);
        }

        public virtual void Remove(ReportSessionId reportId) {
            ReportDesignerSession r;
            // Throws when the id is unknown. Otherwise the report is disposed, unless it has
            // already been disposed.
            if (!container.TryRemove(reportId, out r))
                throw new ArgumentException("The specified report designer session does not exist.");
            if (!r.Report.IsDisposed)
                r.Report.Dispose();
        }

        public virtual bool ContainsReportSessionId(string id) {
            return container.ContainsKey(new ReportSessionId(id));
        }

        /// <summary>
        /// Calls to this method are compiled only when DEBUGTEST is defined. It throws if the same
        /// report instance is already held by a stored session.
        /// </summary>
        [Conditional("DEBUGTEST")]
        void ValidateReport(XtraReport report) {
            if(container.Values.Any(designerSession => designerSession.Report == report))
                throw new ArgumentException("A report instance has already been added to the designer session container");
        }
    }

    public static class IReportSessionContainerServiceExtensions {
        /// <summary>
        /// Adapts an Action to the Func-based ProcessReport by returning null, so the same locking
        /// and null-session rules apply.
        /// </summary>
        public static void ProcessReport(this IReportSessionContainerService service, ReportSessionId reportId, Action<ReportDesignerSession> action) {
            service.ProcessReport(reportId, report => {
                action(report);
                return default(object);
            });
        }
    }
}
