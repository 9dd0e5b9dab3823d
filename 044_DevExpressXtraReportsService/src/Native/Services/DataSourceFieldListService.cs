/*
 * Keeps a registry of the data sources found in each report, so that remote callers can refer to
 * them by a generated DataSourceId and ask for their field lists. RegisterDataSources collects a
 * report's data sources and gives each one a new id. It records them in four concurrent
 * dictionaries that link the report, the id and the data source object to one another, and
 * ClearByReport removes those entries and disposes the sources. The property and display-name
 * queries find the owning report by id and build a data context service for it through the design
 * factory. They wrap that service in a sorted properties provider and keep the event args that the
 * provider passes to a callback. A report must be registered before its ids can be queried, and
 * queries for ids that have been cleared raise a fault.
 */
namespace DevExpress.XtraReports.Service.Native.Services {
    using System;
    using System.Collections.Concurrent;
    using System.Collections.Generic;
    using System.Linq;
    using System.ServiceModel;
    using DevExpress.Data.Browsing;
    using DevExpress.Data.Browsing.Design;
    using DevExpress.XtraReports.ServiceModel.DataContracts;
    using DevExpress.Data.XtraReports.ServiceModel.DataContracts;
    using DevExpress.Utils;
    using DevExpress.XtraReports.Native.Data;
    using DevExpress.XtraReports.Native.Parameters;
    using DevExpress.XtraReports.Service.Native.Services.Factories;
    using DevExpress.XtraReports.UI;
    internal class DataSourceFieldListService : IDataSourceFieldListService {
        readonly IDesignFactory designFactory;

        /// <summary>
        /// Created on the first read of TypeSpecificService and then reused; only GetDataSources
        /// reads it.
        /// </summary>
        XRTypeSpecificService typeSpecificService;
        XRTypeSpecificService TypeSpecificService {
            get {
                if(typeSpecificService == null)
                    typeSpecificService = new XRTypeSpecificService();
                return typeSpecificService;
            }
        }

        /// <summary>
        /// Holds one entry per registered report; ClearByReport uses its DataSources array to find
        /// every id it must remove from the other three dictionaries.
        /// </summary>
        readonly ConcurrentDictionary<XtraReport, ReportDataSourceInfo> infoByReport = new ConcurrentDictionary<XtraReport, ReportDataSourceInfo>();

        /// <summary>
        /// Maps an id to its data source object; RegisterDataSources and ClearByReport keep this
        /// dictionary in step with the next two.
        /// </summary>
        readonly ConcurrentDictionary<DataSourceId, object> dataSources = new ConcurrentDictionary<DataSourceId, object>();
        /// <summary>
        /// Links an id to its owning report, so DoDataContextAction can build a data context for
        /// the right report from only the id.
        /// </summary>
        readonly ConcurrentDictionary<DataSourceId, ReportDataSourceInfo> infoByDataSourceId = new ConcurrentDictionary<DataSourceId, ReportDataSourceInfo>();
        /// <summary>
        /// Reverse lookup used by GetDataSourceId; it is keyed by the data source object itself.
        /// </summary>
        readonly ConcurrentDictionary<object, DataSourceId> idByDataSource = new ConcurrentDictionary<object, DataSourceId>();

        /// <summary>
        /// Turns each descriptor in the captured args into a proxy and keeps their order.
        /// </summary>
        static PropertyDescriptorProxy[] GetProperties(GetPropertiesEventArgs args) {
            return args.Properties.Select(p => PropertyDescriptorProxy.CreateFrom(p)).ToArray();
        }
        static object[] CollectDataSources(XtraReport report) {
            return new DataSourceCollector(report).Collect().Cast<object>().Where(ValidateDataSource).ToArray();
        }
        /// <summary>
        /// Drops only a ParametersDataSource that has no parameters. For example, if the collector
        /// yields two sources and one is a ParametersDataSource with zero parameters, only the
        /// other source is registered.
        /// </summary>
        static bool ValidateDataSource(object dataSource) {
            ParametersDataSource parametersDS = dataSource as ParametersDataSource;
            return parametersDS == null || parametersDS.Parameters.Count() > 0;
        }


        public DataSourceFieldListService(IDesignFactory designFactory) {
            // Rejecting null here means DoDataContextAction can always call the factory.
            Guard.ArgumentNotNull(designFactory, "designFactory");
            this.designFactory = designFactory;
        }

        /// <summary>
        /// Every call generates fresh ids, including for a report that was registered before.
        /// </summary>
        public virtual void RegisterDataSources(XtraReport report) {
            object[] dataSourceList = CollectDataSources(report);
            ReportDataSource[] reportDataSources = new ReportDataSource[dataSourceList.Length];
            ReportDataSourceInfo info = new ReportDataSourceInfo {
                Report = report,
                DataSources = reportDataSources
            };

            // The array is filled after info was built and copied into dictionaries; this still
            // works because each struct copy refers to the same array.
            for(int i = 0; i < reportDataSources.Length; i++) {
                DataSourceId dataSourceId = DataSourceId.GenerateNew();
                object dataSource = dataSourceList[i];

                infoByDataSourceId[dataSourceId] = info;
                dataSources[dataSourceId] = dataSource;
                // If the same object is registered again, this entry now points to the newest id.
                idByDataSource[dataSource] = dataSourceId;

                reportDataSources[i] = new ReportDataSource {
                    DataSource = dataSource,
                    DataSourceId = dataSourceId
                };
            }

            // Replaces any earlier entry for the same report.
            infoByReport[report] = info;
        }
        /// <summary>
        /// Returns null for an object that was never registered or has been cleared.
        /// </summary>
        public virtual DataSourceId GetDataSourceId(object dataSource) {
            DataSourceId result = null;
            idByDataSource.TryGetValue(dataSource, out result);
            return result;
        }
        /// <summary>
        /// Returns null for an unregistered report. Otherwise it returns one entry per registered
        /// source, in collection order, with specifics taken from the source's runtime type.
        /// </summary>
        public virtual DataSourceInformation[] GetDataSources(XtraReport report) {
            ReportDataSourceInfo info;
            if(!infoByReport.TryGetValue(report, out info))
                return null;

            DataSourceInformation[] dataSources = new DataSourceInformation[info.DataSources.Length];
            for(int i = 0; i < dataSources.Length; i++) {
                ReportDataSource dataSource = info.DataSources[i];
                dataSources[i] = new DataSourceInformation {
                    Id = dataSource.DataSourceId,
                    Specifics = TypeSpecificService.GetTypeSpecifics(dataSource.DataSource.GetType())
                };
            }
            return dataSources;
        }
        /// <summary>
        /// Returns null for an unknown or cleared id.
        /// </summary>
        public virtual object GetDataSource(DataSourceId dataSourceId) {
            object dataSource;
            dataSources.TryGetValue(dataSourceId, out dataSource);
            return dataSource;
        }

        /// <summary>
        /// The provider reports the name through a callback. The closure stores the event args,
        /// which are read after DoDataContextAction returns.
        /// </summary>
        public string GetDataSourceDisplayName(DataSourceId dataSourceId, string dataMember) {
            GetDataSourceDisplayNameEventArgs args = null;
            DoDataContextAction(dataSourceId, delegate(IPropertiesProvider provider, object dataSource) {
                provider.GetDataSourceDisplayName(dataSource, dataMember, delegate(object s, GetDataSourceDisplayNameEventArgs e) {
                    args = e;
                });
            });
            return args.DataSourceDisplayName;
        }
        /// <summary>
        /// Uses the same callback-capture pattern as GetDataSourceDisplayName, but asks the
        /// provider for the item properties of dataMember.
        /// </summary>
        public PropertyDescriptorProxy[] GetItemProperties(DataSourceId dataSourceId, string dataMember) {
            GetPropertiesEventArgs args = null;
            DoDataContextAction(dataSourceId, delegate(IPropertiesProvider provider, object dataSource) {
                provider.GetItemProperties(dataSource, dataMember, delegate(object s, GetPropertiesEventArgs e) {
                    args = e;
                });
            });
            return GetProperties(args);
        }
        /// <summary>
        /// Uses the same pattern, but calls the provider's GetListItemProperties.
        /// </summary>
        public PropertyDescriptorProxy[] GetListItemProperties(DataSourceId dataSourceId, string dataMember) {
            GetPropertiesEventArgs args = null;
            DoDataContextAction(dataSourceId, delegate(IPropertiesProvider provider, object dataSource) {
                provider.GetListItemProperties(dataSource, dataMember, delegate(object s, GetPropertiesEventArgs e) {
                    args = e;
                });
            });
            return GetProperties(args);
        }

        /// <summary>
        /// Does nothing for a report that is not registered.
        /// </summary>
        public void ClearByReport(XtraReport report) {
            ReportDataSourceInfo info;
            if(!infoByReport.TryRemove(report, out info))
                return;

            foreach(var reportDataSource in info.DataSources) {
                object tmpDataSource;
                ReportDataSourceInfo tmpInfo;
                dataSources.TryRemove(reportDataSource.DataSourceId, out tmpDataSource);
                infoByDataSourceId.TryRemove(reportDataSource.DataSourceId, out tmpInfo);
                ((ICollection<KeyValuePair<object, DataSourceId>>)idByDataSource).Remove(new KeyValuePair<object, DataSourceId>(reportDataSource.DataSource, reportDataSource.DataSourceId));

                // Sources are disposed here, so no caller should use them after the report is
                // cleared.
                if(reportDataSource.DataSource is IDisposable)
                    ((IDisposable)reportDataSource.DataSource).Dispose();
            }
        }

        /// <summary>
        /// Throws a FaultException, which is sent to the service client, when the id is unknown. A
        /// data context service is created for each call and disposed in the finally block even if
        /// the action throws; the provider's using block ends first.
        /// </summary>
        void DoDataContextAction(DataSourceId dataSourceId, Action<IPropertiesProvider, object> action) {
            IDataContextService dataContextService = null;
            try {
                ReportDataSourceInfo info;
                if(!infoByDataSourceId.TryGetValue(dataSourceId, out info))
                    throw new FaultException("There is no such data source");

                dataContextService = designFactory.CreateDataContextService(info.Report);
                
                object dataSource = dataSources[dataSourceId];
                using(DataSortedPropertiesProvider provider = new DataSortedPropertiesProvider(dataContextService.CreateDataContext(new DataContextOptions(true, true)), dataContextService)) {
                    action(provider, dataSource);
                }
            } finally {
                if(dataContextService is IDisposable)
                    ((IDisposable)dataContextService).Dispose();
            }
        }

        /// <summary>
        /// Pairs one collected data source object with the id generated for it.
        /// </summary>
        struct ReportDataSource {
            public object DataSource { get; set; }
            public DataSourceId DataSourceId { get; set; }
        }
        /// <summary>
        /// Copies of this struct are stored in two dictionaries, and all of them share one
        /// DataSources array.
        /// </summary>
        struct ReportDataSourceInfo {
            public XtraReport Report { get; set; }
            public ReportDataSource[] DataSources { get; set; }
        }
    }
}
