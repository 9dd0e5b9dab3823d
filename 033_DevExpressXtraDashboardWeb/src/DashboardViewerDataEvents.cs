/*
 * Event argument types for two dashboard viewer events. The data-loading args carry the data
 * source name, a loaded flag and the last load time, all fixed at construction. A handler may
 * supply an object through Data. The credential args carry a provider key, server name and
 * database name, all fixed at construction. A handler fills in the user name and password.
 */
namespace DevExpress.XtraDashboard.Web {
	using System;
	using DevExpress.DashboardCommon;

	public class ASPxDashboardViewerDataLoadingEventArgs : EventArgs {
		readonly string dataSourceName;
		readonly bool isLoaded;
		readonly DateTime lastLoadedTime;
		object data;

		public string DataSourceName { get { return dataSourceName; } }
		public bool IsLoaded { get { return isLoaded; } }
		public DateTime LastLoadedTime { get { return lastLoadedTime; } }
		/// <summary>
		/// Data is the only writable member of these args, so it is the handler's way to hand a
		/// data object back to the raiser.
		/// </summary>
		public object Data { get { return data; } set { data = value; } }

		public ASPxDashboardViewerDataLoadingEventArgs(string dataSourceName, bool isLoaded, DateTime lastLoadedTime) {
			this.dataSourceName = dataSourceName;
			this.isLoaded = isLoaded;
			this.lastLoadedTime = lastLoadedTime;
		}
	}
	public class ASPxDashboardViewerGetUserCredentialsEventArgs : EventArgs {
		readonly string providerKey;
		readonly string serverName;
		readonly string databaseName;
		string userName;
		string password;

		public string ProviderKey { get { return providerKey; } }
		public string ServerName { get { return serverName; } }
		public string DatabaseName { get { return databaseName; } }
		/// <summary>
		/// The user name and password start as null and stay null unless a handler assigns them.
		/// </summary>
		public string UserName { get { return userName; } set { userName = value; } }
		public string Password { get { return password; } set { password = value; } }

		public ASPxDashboardViewerGetUserCredentialsEventArgs(string providerKey, string serverName, string databaseName) {
			this.providerKey = providerKey;
			this.serverName = serverName;
			this.databaseName = databaseName;
		}
	}
}
