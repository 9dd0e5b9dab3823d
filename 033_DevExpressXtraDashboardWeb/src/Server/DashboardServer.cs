/*
 * Keeps dashboard sessions keyed by a Guid, plus a data cache keyed by dashboard id and data
 * source name. A session is created from a registered dashboard id and has the server's three
 * callbacks wired in. It is then looked up by Guid for every layout, item, data and filter
 * request, and each lookup refreshes its last-access time. IsDashboardSessionValid sweeps the
 * table: idle sessions lose their dashboard instance, and long-idle ones are destroyed. Session
 * callbacks for credentials, connections and data go to handlers added through
 * ILocalDashboardServer. Loaded data is cached so that sessions of one dashboard share it.
 */
using System;
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraDashboard.Web.Native;

namespace DevExpress.XtraDashboard.Web.Server {
    /// <summary>
    /// Thrown when a Guid names no live session; ParamName is always "oid".
    /// </summary>
    public class DashboardServerInvalidOidException : ArgumentException {
        public override string ParamName { get { return "oid"; } }
        public DashboardServerInvalidOidException() : base() { }
    }
    /// <summary>
    /// Holds one loaded data source object. Its mark and timestamp change on every non-null
    /// assignment, so a session can tell whether it already has the current load.
    /// </summary>
    public class DashboardServerDataSourceData {
        object data = null;
        Guid loadedMark = Guid.Empty;
        DateTime loadedDateTime = DateTime.MinValue;
        public object Data {
            get { return data; }
            // Null is ignored, so an entry never goes back to empty and its mark and time stay as
            // they were.
            set {
                if(value != null) {
                    data = value;
                    // This fresh Guid per load is what OnSessionLoadDataSource compares against
                    // the caller's mark.
                    loadedMark = Guid.NewGuid();
                    loadedDateTime = DateTime.Now;
                }
            }
        }
        public Guid LoadedMark {
            get { return loadedMark; }
        }
        public DateTime LoadedDateTime {
            get { return loadedDateTime; }
        }
    }
    public class DashboardServer : IDashboardServer, ILocalDashboardServer, IDisposable {
        /// <summary>
        /// Minutes of idleness after which a session is destroyed; 1440 minutes is 24 hours.
        /// </summary>
        const int sessionItemOut = 1440;
        /// <summary>
        /// Minutes of idleness (30 seconds) after which a session's dashboard instance is cleared
        /// but the session is kept.
        /// </summary>
        const double dashboardInstanceTimeout = 0.5;

        /// <summary>
        /// Live sessions by Guid, read and written only under sessionsSyncObject.
        /// </summary>
        readonly Dictionary<Guid, DashboardServerSession> items = new Dictionary<Guid, DashboardServerSession>();
        /// <summary>
        /// Dashboard id, then data source name, maps to the last loaded data. The cache is shared
        /// by all sessions of that dashboard and guarded by dataCacheSyncObject.
        /// </summary>
        readonly Dictionary<string, Dictionary<string, DashboardServerDataSourceData>> dataCache =
            new Dictionary<string, Dictionary<string, DashboardServerDataSourceData>>();
        readonly DashboardRepository repository = new DashboardRepository();
        readonly object sessionsSyncObject = new object();
        readonly object dataCacheSyncObject = new object();

        /// <summary>
        /// Source of dashboards for new sessions: by default the repository that GetDashboardId
        /// registers files with, and overridable.
        /// </summary>
        protected virtual IDashboardCreator DashboardCreator {
            get { return repository; }
        }

        #region IDashboardServer & ILocalDashboardServer
        GetUserCredentialsHandler getUserCredentialsHandler;
        LoadDashboardDataSourceHandler loadDataSourceHandler;
        ConfigureDataConnectionHandler configureDataConnectionHandler;

        event GetUserCredentialsHandler getUserCredentials {
            // Synchronized on an instance accessor locks this object during add and remove.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                getUserCredentialsHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                getUserCredentialsHandler -= value;
            }
        }
        event LoadDashboardDataSourceHandler loadDataSource {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                loadDataSourceHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                loadDataSourceHandler -= value;
            }
        }
        event ConfigureDataConnectionHandler configureDataConnection {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add {
                configureDataConnectionHandler += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove {
                configureDataConnectionHandler -= value;
            }
        }
        /// <summary>
        /// These interface events write the same handler fields as the private events above, but
        /// without the method-level lock.
        /// </summary>
        event GetUserCredentialsHandler ILocalDashboardServer.GetUserCredentials {
            add { getUserCredentialsHandler += value; }
            remove { getUserCredentialsHandler -= value; }
        }
        event LoadDashboardDataSourceHandler ILocalDashboardServer.LoadDataSource {
            add { loadDataSourceHandler += value; }
            remove { loadDataSourceHandler -= value; }
        }
        event ConfigureDataConnectionHandler ILocalDashboardServer.ConfigureDataConnection {
            add { configureDataConnectionHandler += value; }
            remove { configureDataConnectionHandler -= value; }
        }
        string ILocalDashboardServer.GetDashboardId(string fileName) {
            return repository.RegisterDashboard(fileName);
        }
        Guid IDashboardServer.CreateDashboardSession(string dashboardId) {
            Guid oid = Guid.NewGuid();
            // The session is built outside the lock. An invalid one is dropped and Guid.Empty is
            // returned, a value DestroySession ignores.
            var session = CreateServerSession(DashboardCreator, dashboardId);
            if(!session.IsValid) return Guid.Empty;
            // Callbacks are wired before the session is stored, so no request can reach it without
            // them.
            session.GetUserCredentials += OnGetUserCredentials;
            session.ConfigureDataConnection += OnSessionConfigureDataConnection;
            session.LoadDataSource += OnSessionLoadDataSource;
            SafeSetServerSession(oid, session);
            return oid;
        }
        void IDashboardServer.DestroyDashboardSession(Guid oid) {
            lock(sessionsSyncObject)
                DestroySession(oid);
        }
        bool IDashboardServer.IsDashboardSessionValid(Guid oid) {
            lock(sessionsSyncObject) {
                // Expiry runs only here, so sessions are swept only when validity is checked.
                DestroyOldSessions();
                return items.ContainsKey(oid);
            }
        }
        IList<DashboardLayoutItemViewModel> IDashboardServer.GetLayoutItems(Guid oid) {
            // Each request below throws DashboardServerInvalidOidException for an unknown oid.
            // Otherwise it forwards to the session and refreshes its access time.
            return SafeGetServerSession(oid).GetLayoutItems();
        }
        DashboardItemViewModel IDashboardServer.GetServerItem(Guid oid, string name) {
            return SafeGetServerSession(oid).GetServerItem(name);
        }
        DashboardServerData IDashboardServer.GetServerItemData(Guid oid, string name) {
            return SafeGetServerSession(oid).GetServerItemData(name);
        }
        string[] IDashboardServer.SetMasterFilter(Guid oid, string name, object context, object parameter) {
            return SafeGetServerSession(oid).SetMasterFilter(name, context, parameter);
        }
        string[] IDashboardServer.PerformDrillDown(Guid oid, string name, object context, object parameter) {
            return SafeGetServerSession(oid).PerformDrillDown(name, context, parameter);
        }
        string[] IDashboardServer.PerformDrillUp(Guid oid, string name) {
            return SafeGetServerSession(oid).PerformDrillUp(name);
        }
        string[] IDashboardServer.ClearMasterFilter(Guid oid, string name) {
            return SafeGetServerSession(oid).ClearMasterFilter(name);
        }
        string[] IDashboardServer.SetSelectedElementIndex(Guid oid, string name, int index) {
            return SafeGetServerSession(oid).SetSelectedElementIndex(name, index);
        }
        public void Dispose() {
            lock(sessionsSyncObject) {
                // Every session is disposed before the table and then the data cache are emptied.
                foreach(var item in items.Values) {
                    item.Dispose();
                }
                items.Clear();
            }
            lock (dataCacheSyncObject)
                dataCache.Clear();
        }
        #endregion

        #region protected
        protected virtual DashboardServerSession CreateServerSession(IDashboardCreator creator, string dashboardId) {
            return new DashboardServerSession(creator, dashboardId);
        }
        protected DashboardServerSession SafeGetServerSession(Guid sessionOid) {
            lock(sessionsSyncObject) {
                if(!items.ContainsKey(sessionOid))
                    throw new DashboardServerInvalidOidException();
                DashboardServerSession session = items[sessionOid];
                // DestroyOldSessions measures idleness against the access time set here.
                session.LastAccessibleTime = DateTime.Now;
                return session;
            }
        }
        #endregion

        #region private
        void SafeSetServerSession(Guid oid, DashboardServerSession session) {
            lock(sessionsSyncObject)
                items[oid] = session;
        }
        void DestroyOldSessions() {
            // Called with sessionsSyncObject held. Dead keys are collected first because the
            // dictionary cannot be changed while it is enumerated.
            DateTime now = DateTime.Now;
            List<Guid> deadSessions = new List<Guid>();
            foreach(var item in items) {
                DashboardServerSession serverSession = item.Value;
                // Idle time is in minutes. For example, 2 minutes idle exceeds 0.5, so the
                // instance is cleared; 1500 minutes exceeds 1440, so the session is destroyed.
                double allSeconds = (now - serverSession.LastAccessibleTime).TotalMinutes;
                if(allSeconds > sessionItemOut)
                    deadSessions.Add(item.Key);
                else if(allSeconds > dashboardInstanceTimeout)
                    serverSession.ClearDashboardInstance();
            }
            foreach(Guid item in deadSessions) {
                DestroySession(item);
            }
        }
        void DestroySession(Guid oid) {
            if(oid == Guid.Empty) return;
            DashboardServerSession session;
            if(items.TryGetValue(oid, out session) && session != null) {
                // Callbacks are detached before disposal so the session's events no longer hold
                // the server's handlers.
                session.GetUserCredentials -= OnGetUserCredentials;
                session.LoadDataSource -= OnSessionLoadDataSource;
                session.ConfigureDataConnection -= OnSessionConfigureDataConnection;
                session.Dispose();
                items.Remove(oid);
            }
        }
        Dictionary<string, DashboardServerDataSourceData> GetDashboardData(string dashboardId) {
            // Creates an empty per-dashboard map on first use; callers hold dataCacheSyncObject.
            if(!dataCache.ContainsKey(dashboardId))
                dataCache.Add(dashboardId, new Dictionary<string, DashboardServerDataSourceData>());
            return dataCache[dashboardId];
        }
        UserCredentials OnGetUserCredentials(DashboardServerSession session, string providerKey, string serverName, string database) {
            // User handlers run inside the cache lock, so calls from all sessions are serialized.
            // With no handler, null credentials are returned.
            lock (dataCacheSyncObject) {
                if (getUserCredentialsHandler != null)
                    return getUserCredentialsHandler(session.DashboardId, providerKey, serverName, database);
            }
            return null;
        }
        DataConnectionParametersBase OnSessionConfigureDataConnection(DashboardServerSession session, string connectionName, DataConnectionParametersBase parameters) {
            lock (dataCacheSyncObject) {
                // Without a handler, the session's parameters come back unchanged.
                if (configureDataConnectionHandler != null)
                    return configureDataConnectionHandler(session.DashboardId, connectionName, parameters);
            }
            return parameters;
        }
        DashboardServerDataSourceData OnSessionLoadDataSource(DashboardServerSession session, string dataSourceName, Guid loadedMark) {
            lock (dataCacheSyncObject) {
                Dictionary<string, DashboardServerDataSourceData> dashData = GetDashboardData(session.DashboardId);
                // Without a handler nothing is loaded, but an already cached entry can still be
                // returned below.
                if (loadDataSourceHandler != null) {
                    bool exists = dashData.ContainsKey(dataSourceName);
                    DateTime loadedDateTime = exists ? dashData[dataSourceName].LoadedDateTime : DateTime.MinValue;
                    // The handler is told whether data was cached before and when. A null result
                    // leaves the cache as it was; any other result replaces the entry's data and
                    // gives it a new mark.
                    object data = loadDataSourceHandler(session.DashboardId, dataSourceName, exists, loadedDateTime);
                    if (data != null) {
                        if (!dashData.ContainsKey(dataSourceName))
                            dashData[dataSourceName] = new DashboardServerDataSourceData();
                        dataCache[session.DashboardId][dataSourceName].Data = data;
                    }
                }
                // The entry is returned only if its mark differs from the caller's. A session
                // passing the mark it got last time receives null unless the handler just
                // reloaded, while one passing Guid.Empty receives any cached entry.
                if (dashData.ContainsKey(dataSourceName) && loadedMark != dashData[dataSourceName].LoadedMark)
                    return dashData[dataSourceName];
            }
            return null;
        }
        #endregion
    }
}
