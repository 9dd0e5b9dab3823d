/*
 * Switches a report to another data source that is registered by name in
 * DataProviderRepository.Current. The field list registrations are rebuilt around the switch, so
 * the data source field list service stays in step with the report's current data.
 */
using DevExpress.Utils;
using DevExpress.XtraReports.Data;
using DevExpress.XtraReports.ServiceModel.DataContracts;
using DevExpress.XtraReports.Service.Native.Services;
using DevExpress.XtraReports.UI;

namespace DevExpress.XtraReports.Service.Native.EditActionInvokers {
    class ChangeDataSourceInvoker : EditActionBaseInvoker<XtraReport, ChangeDataSourceAction> {
        readonly IDataSourceFieldListService dataSourceFieldListService;

        public ChangeDataSourceInvoker(IDataSourceFieldListService dataSourceFieldListService) {
            Guard.ArgumentNotNull(dataSourceFieldListService, "dataSourceFieldListService");
            this.dataSourceFieldListService = dataSourceFieldListService;
        }

        protected override void ControlInvoke(XtraReport report, ChangeDataSourceAction editAction) {
            // Clearing must happen before DataSource changes, so that the registrations of the old
            // data source are dropped. RegisterDataSources then picks up the new one.
            dataSourceFieldListService.ClearByReport(report);
            // The provider is looked up by the action's DataSourceName and asked for its data with
            // a null argument.
            report.DataSource = DataProviderRepository.Current.Get(editAction.DataSourceName).GetData(null);
            dataSourceFieldListService.RegisterDataSources(report);
        }
    }
}
