/*
 * Holds one viewer's server-side dashboard and answers item requests against it. The dashboard is
 * built lazily through the IDashboardCreator with any state saved by ClearDashboardInstance, so a
 * session can drop its instance and rebuild it later. Public operations take syncObject and
 * resolve the item by name. Data requests first run the connection data loader once per instance
 * and then ask the LoadDataSource event for the item's data source, keeping a Guid mark per source
 * name. Credentials and connection parameters requested by the loader come back through this
 * object to the GetUserCredentials and ConfigureDataConnection events.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.DB;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.XtraDashboard.Web.Server {
    public class DashboardServerSession : IDisposable, IDataConnectionParametersProvider {
        private readonly string dashboardId;
        private readonly IDashboardCreator creator;
        /// <summary>
        /// Null until the Dashboard getter builds it; ClearDashboardInstance disposes it and sets
        /// it back to null.
        /// </summary>
        private Dashboard dashboard;
        /// <summary>
        /// Captured from the dashboard just before ClearDashboardInstance disposes it, and passed
        /// to the creator on the next rebuild; it stays at its default until the first clear.
        /// </summary>
        private DashboardState state;
        /// <summary>
        /// Makes the DashboardDataLoader run once per dashboard instance; ClearDashboardInstance
        /// resets it so a rebuilt instance loads its data again.
        /// </summary>
        private bool wasDataLoaded;
        private DashboardSessionGetUserCredentialsHandler getUserCredentialsEvent;
        #region IDataLoadingProvider
        /// <summary>
        /// Returns null when no handler is attached or the handler returns null; otherwise it wraps
        /// the handler's UserId and Password in a PasswordCredential for the loader.
        /// </summary>
        PasswordCredential IDataConnectionParametersProvider.RaiseGetUserCredentials(string providerKey, string serverName, string databaseName) {
            UserCredentials result = getUserCredentialsEvent == null ? null : getUserCredentialsEvent(this, providerKey, serverName, databaseName);
            if (result != null)
                return new PasswordCredential(result.UserId, result.Password);
            return null;
        }

        /// <summary>
        /// Rethrows the loader's exception, so the failure propagates out of the session method
        /// that triggered loading.
        /// </summary>
        void IDataConnectionParametersProvider.ShowErrorMessage(Exception ex) {
            throw ex;
        }
        #endregion
        #region IDataConnectionParametersProvider
        /// <summary>
        /// A handler's return value replaces the parameters; with no handler the parameters pass
        /// through unchanged.
        /// </summary>
        DataConnectionParametersBase IDataConnectionParametersProvider.RaiseConfigureDataConnection(string connectionName, DataConnectionParametersBase parameters) {
            if (configureConnectionHandler != null)
                return configureConnectionHandler(this, connectionName, parameters);
            return parameters;
        }

        /// <summary>
        /// Always returns null, so the loader never gets parameters edited through a form.
        /// </summary>
        DataConnectionParametersBase IDataConnectionParametersProvider.ShowConnectionParametersForm(string connectionName, DataConnectionParametersBase parameters) {
            return null;
        }
        #endregion

        public string DashboardId { get { return dashboardId; } }
        /// <summary>
        /// Last LoadedMark returned by the LoadDataSource handler, keyed by data source name;
        /// cleared with the dashboard so a rebuilt instance starts again from Guid.Empty.
        /// </summary>
        private readonly Dictionary<string, Guid> dataSourceLoadHistory = new Dictionary<string, Guid>();
        /// <summary>
        /// Set when the session is constructed and refreshed by ClearDashboardInstance; the public
        /// setter lets callers update it.
        /// </summary>
        private DateTime lastAccessibleTime = DateTime.Now;
        /// <summary>
        /// Serializes the public operations below; the event accessors instead lock on the session
        /// instance through MethodImplOptions.Synchronized.
        /// </summary>
        private object syncObject = new object();
        public DashboardServerSession(IDashboardCreator creator, string dashboardId) {
            this.creator = creator;
            this.dashboardId = dashboardId;
        }

        public DateTime LastAccessibleTime {
            get { return lastAccessibleTime; }
            set { lastAccessibleTime = value; }
        }

        /// <summary>
        /// Reading this builds the dashboard if needed; it is false when the creator returns null,
        /// as DashboardRepository does for a missing or unreadable file.
        /// </summary>
        public bool IsValid { get { return Dashboard != null; } }
        /// <summary>
        /// RaiseGetUserCredentials calls the combined delegate; when several handlers are attached,
        /// only the last one's returned credentials are used.
        /// </summary>
        public event DashboardSessionGetUserCredentialsHandler GetUserCredentials {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { getUserCredentialsEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { getUserCredentialsEvent -= value; }
        }

        private DashboardSessionConfigureDataConnectionHandler configureConnectionHandler;
        /// <summary>
        /// When several handlers are attached, only the parameters returned by the last one reach
        /// the loader.
        /// </summary>
        public event DashboardSessionConfigureDataConnectionHandler ConfigureDataConnection {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { configureConnectionHandler += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { configureConnectionHandler -= value; }
        }

        private LoadDashboardSessionDataSourceHandler loadDataSourceEvent;
        /// <summary>
        /// When several handlers are attached, only the last one's result is applied in
        /// DoLoadDataSource.
        /// </summary>
        public event LoadDashboardSessionDataSourceHandler LoadDataSource {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add { loadDataSourceEvent += value; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove { loadDataSourceEvent -= value; }
        }

        /// <summary>
        /// A null result from the creator is not stored, so every access calls the creator again
        /// until it returns an instance.
        /// </summary>
        protected Dashboard Dashboard {
            get {
                if (dashboard == null)
                    dashboard = creator.CreateDashboardInstance(dashboardId, state);
                return dashboard;
            }
        }

        /// <summary>
        /// Linear search returning the first item whose Name equals name by ordinal comparison, or
        /// null.
        /// </summary>
        protected DashboardItem GetItemByName(string name) {
            foreach (DashboardItem item in Dashboard.Items) {
                if (item.Name == name)
                    return item;
            }
            return null;
        }

        /// <summary>
        /// Same lookup as GetItemByName; the public operations below use it to resolve item names.
        /// </summary>
        protected DashboardItem this[string name] {
            get {
                foreach (DashboardItem item in Dashboard.Items) {
                    if (item.Name == name)
                        return item;
                }
                return null;
            }
        }

        protected Dictionary<string, Guid> DataSourceLoadHistory { get { return dataSourceLoadHistory; } }

        /// <summary>
        /// Copies each layout item's name and its Left, Top, Right and Bottom under the lock, so
        /// callers never hold the dashboard's own layout objects.
        /// </summary>
        public System.Collections.Generic.IList<DashboardLayoutItemViewModel> GetLayoutItems() {
            List<DashboardLayoutItemViewModel> result = new List<DashboardLayoutItemViewModel>();
            lock (syncObject) {
                IList<DashboardLayoutItem> dashboardLayoutItems = GetDashboardLayoutItems();
                foreach (DashboardLayoutItem layoutItem in dashboardLayoutItems) {
                    result.Add(new DashboardLayoutItemViewModel() {
                        Name = layoutItem.DashboardItem.Name,
                        Left = layoutItem.Left,
                        Top = layoutItem.Top,
                        Right = layoutItem.Right,
                        Bottom = layoutItem.Bottom
                    });
                }
                return result;
            }
        }

        /// <summary>
        /// Virtual, so a derived session can supply layout items from another source.
        /// </summary>
        protected virtual IList<DashboardLayoutItem> GetDashboardLayoutItems() {
            return DashboardAccessor.GetLayoutItems(this.Dashboard);
        }

        /// <summary>
        /// Does nothing when no dashboard exists. The state must be read before Dispose, and the
        /// load history and flag are reset so the next request rebuilds the dashboard from that
        /// state and reloads all data.
        /// </summary>
        public void ClearDashboardInstance() {
            lock (syncObject) {
                if (dashboard != null) {
                    state = DashboardAccessor.GetState(dashboard);
                    dashboard.Dispose();
                    dashboard = null;
                    dataSourceLoadHistory.Clear();
                    LastAccessibleTime = DateTime.Now;
                    wasDataLoaded = false;
                }
            }
        }

        /// <summary>
        /// Returns null for an unknown name. Only data items trigger data loading, and it happens
        /// before CreateViewModel so the view model sees the loaded data.
        /// </summary>
        public DevExpress.DashboardCommon.ViewModel.DashboardItemViewModel GetServerItem(string name) {
            lock (syncObject) {
                DashboardItem item = this[name];
                if (item == null)
                    return null;
                DataDashboardItemBase dataDashboardItem = item as DataDashboardItemBase;
                if (dataDashboardItem != null)
                    LoadDashboardData(dataDashboardItem);
                return DashboardItemAccessor.CreateViewModel(item);
            }
        }

        /// <summary>
        /// Returns null when the name is unknown or the item is not a data item.
        /// </summary>
        public DashboardServerData GetServerItemData(string name) {
            lock (syncObject) {
                DataDashboardItemBase item = this[name] as DataDashboardItemBase;
                if (item == null)
                    return null;
                LoadDashboardData(item);
                DashboardServerData dashboardServerData = new DashboardServerData();
                // A pivot item gets rows from a newly created pivot data engine, and a
                // DataDashboardItem from its own engine; if both casts succeed, the later
                // assignment wins, and if neither does, DataSource stays null.
                PivotDashboardItem pivotItem = item as PivotDashboardItem;
                if (pivotItem != null) {
                    PivotDataEngine engine = PivotDashboardItemAccessor.CreateDataEngine(pivotItem, new DataEngineCore());
                    dashboardServerData.DataSource = engine.CreateActualData();
                }
                DataDashboardItem dataItem = item as DataDashboardItem;
                if (dataItem != null)
                    dashboardServerData.DataSource = DataDashboardItemAccessor.GetDataEngine(dataItem).CreateActualData();
                // GetValues turns an empty selection into null rather than an empty array.
                dashboardServerData.SelectedValues = GetValues(DataDashboardItemBaseAccessor.GetSelectedValues(item));
                return dashboardServerData;
            }
        }

        /// <summary>
        /// The parameter is normalized by GetSelectionValues, so a single value or a list both
        /// work; a name that is not a data item gives an empty array.
        /// </summary>
        public string[] SetMasterFilter(string name, object context, object parameter) {
            lock (syncObject) {
                DataDashboardItemBase item = this[name] as DataDashboardItemBase;
                if (item == null)
                    return new string[0];
                return new List<string>(DataDashboardItemBaseAccessor.SetMasterFilter(item, GetSelectionValues(parameter), context)).ToArray();
            }
        }

        /// <summary>
        /// Only the first selection value is used, so a list parameter must hold at least one
        /// element.
        /// </summary>
        public string[] PerformDrillDown(string name, object context, object parameter) {
            lock (syncObject) {
                DataDashboardItemBase item = this[name] as DataDashboardItemBase;
                if (item == null)
                    return new string[0];
                return new List<string>(DataDashboardItemBaseAccessor.PerformDrillDown(item, GetSelectionValues(parameter)[0], context)).ToArray();
            }
        }

        /// <summary>
        /// Returns the accessor's strings as an array, or an empty array when no data item has this
        /// name.
        /// </summary>
        public string[] PerformDrillUp(string name) {
            lock (syncObject) {
                DataDashboardItemBase item = this[name] as DataDashboardItemBase;
                if (item == null)
                    return new string[0];
                return new List<string>(DataDashboardItemBaseAccessor.PerformDrillUp(item)).ToArray();
            }
        }

        /// <summary>
        /// Returns the accessor's strings as an array, or an empty array when no data item has this
        /// name.
        /// </summary>
        public string[] ClearMasterFilter(string name) {
            lock (syncObject) {
                DataDashboardItemBase item = this[name] as DataDashboardItemBase;
                if (item == null)
                    return new string[0];
                return new List<string>(DataDashboardItemBaseAccessor.ClearMasterFilter(item)).ToArray();
            }
        }

        /// <summary>
        /// The index is assigned as given, and only this item's name is returned; a name whose item
        /// is not an IElementContainer gives an empty array.
        /// </summary>
        public string[] SetSelectedElementIndex(string name, int index) {
            lock (syncObject) {
                IElementContainer item = this[name] as IElementContainer;
                if (item == null)
                    return new string[0];
                item.SelectedElementIndex = index;
                return new string[] { name };
            }
        }

        /// <summary>
        /// Null for a null or empty list; otherwise an element-by-element copy, so [a, b] becomes
        /// object[] { a, b }.
        /// </summary>
        private object[] GetValues(System.Collections.IList list) {
            if (list == null || list.Count == 0)
                return null;
            object[] result = new object[list.Count];
            for (int i = 0; i < list.Count; i++)
                result[i] = list[i];
            return result;
        }

        /// <summary>
        /// The full DashboardDataLoader pass runs only on the first call per instance, with this
        /// session as the connection provider; the item's own data source is offered to the
        /// LoadDataSource event on every call.
        /// </summary>
        private void LoadDashboardData(DataDashboardItemBase item) {
            if (!wasDataLoaded) {
                DashboardDataLoader dashboardDataLoader = new DashboardDataLoader();
                dashboardDataLoader.LoadData(Dashboard, this);
                wasDataLoaded = true;
            }
            DoLoadDataSource(item.DataSource);
        }

        /// <summary>
        /// A parameter that is not an IList is wrapped, so 5 becomes { 5 } and null becomes { null
        /// }; a list such as an ArrayList holding 1 and 2 is copied to { 1, 2 }.
        /// </summary>
        private object[] GetSelectionValues(object parameter) {
            System.Collections.IList parameterList = parameter as System.Collections.IList;
            if (parameterList == null)
                return new object[] { parameter };
            object[] result = new object[parameterList.Count];
            for (int i = 0; i < parameterList.Count; i++)
                result[i] = parameterList[i];
            return result;
        }
        /// <summary>
        /// Skipped when no handler is attached or the item has no data source. The handler receives
        /// the mark from the previous load, or Guid.Empty the first time, which lets it decide
        /// whether the data has changed.
        /// </summary>
        private void DoLoadDataSource(DataSource dataSource) {
            if (loadDataSourceEvent != null && dataSource != null) {
                Guid lastTimeLoaded = Guid.Empty;
                if (DataSourceLoadHistory.ContainsKey(dataSource.Name)) {
                    lastTimeLoaded = DataSourceLoadHistory[dataSource.Name];
                }
                DashboardServerDataSourceData loadResult = loadDataSourceEvent(this, dataSource.Name, lastTimeLoaded);
                // A null result leaves the data source's current data and the stored mark
                // untouched.
                if (loadResult != null) {
                    dataSource.Data = loadResult.Data;
                    DataSourceLoadHistory[dataSource.Name] = loadResult.LoadedMark;
                }
            }
        }
        #region IDisposable Members

        /// <summary>
        /// Disposes the dashboard only if it was ever built; the saved state and load history are
        /// left as they are.
        /// </summary>
        public void Dispose() {
            if (dashboard != null)
                dashboard.Dispose();
        }

        #endregion
    }
}
