/*
 * Supplies the data context service for field-list queries through a replaceable delegate. By
 * default the delegate creates a ReportDesignerDataContextService for the given report, and the
 * setter rejects null so the delegate can always be called.
 */
namespace DevExpress.XtraReports.Service.Native.Services.Factories {
    using System;
    using DevExpress.Data.Browsing.Design;
    using DevExpress.Utils;
    using DevExpress.XtraReports.UI;

    public class DesignFactory : IDesignFactory {
        Func<XtraReport, IDataContextService> createDataContextService;

        public DesignFactory() {
            createDataContextService = report => {
                return new ReportDesignerDataContextService(report);
            };
        }
        public Func<XtraReport, IDataContextService> CreateDataContextService {
            get { return createDataContextService; }
            set {
                Guard.ArgumentNotNull(value, "CreateDataContextService");
                createDataContextService = value;
            }
        }
    }
}
