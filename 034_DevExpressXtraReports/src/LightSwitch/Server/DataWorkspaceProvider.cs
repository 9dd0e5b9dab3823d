/*
 * Gives each thread its own cached data workspace.
 */
using System;
using Microsoft.LightSwitch;
using Microsoft.LightSwitch.Framework.Base;
using Microsoft.LightSwitch.Threading;

namespace DevExpress.XtraReports.LightSwitch.Server {
	public static class DataWorkspaceProvider {
		[ThreadStatic]static IDataWorkspace dataWorkspace;
		public static IDataWorkspace Current {
			get {
				// A new workspace is created when none is cached or when the cached one fails
				// CheckAccess on this thread.
				if(dataWorkspace == null || !dataWorkspace.Details.CheckAccess()) {
					var application = ApplicationProvider.Current;
					dataWorkspace = application.CreateDataWorkspace();
				}
				return dataWorkspace;
			}
		}
	}
}
