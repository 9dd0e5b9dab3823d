/*
 * Extends SolutionManager to receive solution build notifications from the Visual Studio shell.
 * Initialize obtains the OLE service provider from the DTE object, queries the solution build
 * manager through it and subscribes this object, keeping the cookie that ShutDown uses to
 * unsubscribe. Build start and completion are forwarded to EventNexus and configuration changes to
 * the base class handlers. The remaining callbacks return S_OK without acting.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.VisualStudio;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using EnvDTE;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.Core;
using IServiceProvider = Microsoft.VisualStudio.OLE.Interop.IServiceProvider;

namespace DevExpress.ZenmeRix.Solution {
	public class SolutionManager10 : SolutionManager, IVsUpdateSolutionEvents2 {
		private IServiceProvider _ServiceProvider;
		private uint _UpdateSolutionEventsCookie;
		private IVsSolutionBuildManager _SolutionBuildManager;

		/// <summary>
		/// Returns a runtime wrapper for the interface pointer and releases the raw reference,
		/// since GetObjectForIUnknown holds its own. It yields null for any HRESULT other than S_OK
		/// or for a zero pointer, and throws ObjectDisposedException before Initialize has set the
		/// provider.
		/// </summary>
		private object QueryService(Guid serviceId, Guid interfaceId) {
			if (_ServiceProvider == null) throw new ObjectDisposedException("OleServiceProvider");
			IntPtr pIface;
			int hr = _ServiceProvider.QueryService(ref serviceId, ref interfaceId, out pIface);

			if (hr == VSConstants.S_OK) {
				object result = null;
				if (pIface != IntPtr.Zero) {
					result = Marshal.GetObjectForIUnknown(pIface);
					Marshal.Release(pIface);
				}
				return result;
			}

			return null;
		}

		private object QueryService(Type serviceType, Type interfaceType) {
			if (serviceType == null) throw new ArgumentNullException("serviceType");
			if (interfaceType == null) throw new ArgumentNullException("interfaceType");

			// Looks the service up by the GUIDs of the two types.
			return QueryService(serviceType.GUID, interfaceType.GUID);
		}

		protected override void Initialize(EnvDTE.DTE dte) {
			base.Initialize(dte);
			_ServiceProvider = dte as IServiceProvider;
			if (_ServiceProvider == null) {
				Log.SendErrorWithStackTrace("Could not QI IOleServiceProvider from DTE.");
				return;
			}

			// Get the VsSolutionBuildManager service used to hook UpdateSolution events.
			this._SolutionBuildManager = this.QueryService(typeof(SVsSolutionBuildManager), typeof(IVsSolutionBuildManager)) as IVsSolutionBuildManager;
			if (this._SolutionBuildManager == null) {
				Log.SendErrorWithStackTrace("Could not query IVsSolutionBuildManager service.");
				return;
			}
			// The cookie identifies this subscription; ShutDown passes it back to unsubscribe.
			this._SolutionBuildManager.AdviseUpdateSolutionEvents(this, out this._UpdateSolutionEventsCookie);
		}

		protected override void ShutDown() {
			if (_SolutionBuildManager != null) {
				_SolutionBuildManager.UnadviseUpdateSolutionEvents(_UpdateSolutionEventsCookie);
			} else {
				// Without a build manager there is nothing to unsubscribe; the error is logged and
				// base shutdown still runs.
				Log.SendErrorWithStackTrace("Could not query IVsSolutionBuildManager service.");
			}
			base.ShutDown();
		}
		public int OnActiveProjectCfgChange(IVsHierarchy pIVsHierarchy) {
			// A null hierarchy is treated as a solution-level change and reported by the active
			// solution configuration name; any other hierarchy is passed on as a project change.
			if (pIVsHierarchy == null && DTE.Solution != null) {
				SolutionBuild build = DTE.Solution.SolutionBuild;
				if (build != null && build.ActiveConfiguration != null)
					this.OnActiveConfigurationChanged(build.ActiveConfiguration.Name);
			} else
				this.OnProjectConfigurationChanged(pIVsHierarchy);
			return 0;
		}

		#region IVsUpdateSolutionEvents2 Members
		public int UpdateProjectCfg_Begin(IVsHierarchy pHierProj, IVsCfg pCfgProj, IVsCfg pCfgSln, uint dwAction, ref int pfCancel) {
			return VSConstants.S_OK;
		}

		public int UpdateProjectCfg_Done(IVsHierarchy pHierProj, IVsCfg pCfgProj, IVsCfg pCfgSln, uint dwAction, int fSuccess, int fCancel) {
			return VSConstants.S_OK;
		}

		/// <summary>
		/// pfCancelUpdate is left untouched, so the build is not cancelled here.
		/// </summary>
		public int UpdateSolution_Begin(ref int pfCancelUpdate) {
			EventNexus.OnSolutionBuildStarting(new SolutionBuildStartingEventArgs());
			return VSConstants.S_OK;
		}

		public int UpdateSolution_Cancel() {
			return VSConstants.S_OK;
		}

		public int UpdateSolution_Done(int fSucceeded, int fModified, int fCancelCommand) {
			EventNexus.OnSolutionBuildDone(new SolutionBuildDoneEventArgs());
			return VSConstants.S_OK;
		}

		public int UpdateSolution_StartUpdate(ref int pfCancelUpdate) {
			return VSConstants.S_OK;
		}
		#endregion
	}
}
