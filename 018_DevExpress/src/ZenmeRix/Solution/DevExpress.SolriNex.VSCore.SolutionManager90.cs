/*
 * Listens to solution build events from the development environment and passes them on. Initialize
 * gets the OLE service provider from the DTE object, asks it for the solution build manager
 * service, and registers this object for update-solution events, keeping the returned cookie;
 * ShutDown unregisters with that cookie. Build start and finish are raised through EventNexus,
 * configuration changes go to the base class handlers, and every other callback just returns 0
 * (S_OK).
 */
using EnvDTE;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using System;
using System.Runtime.InteropServices;

namespace DevExpress.ZenmeRix.Solution
{
    public class SolutionManager90 : SolutionManager, IVsUpdateSolutionEvents2, IVsUpdateSolutionEvents
    {
        /// <summary>
        /// Stays null until Initialize finds the provider on the DTE object. QueryService throws
        /// ObjectDisposedException while it is null.
        /// </summary>
        private Microsoft.VisualStudio.OLE.Interop.IServiceProvider _ServiceProvider;
        private uint _UpdateSolutionEventsCookie;
        private IVsSolutionBuildManager _SolutionBuildManager;

        private object QueryService(Guid serviceId, Guid interfaceId)
        {
            if (_ServiceProvider == null)
                throw new ObjectDisposedException("OleServiceProvider");
            IntPtr ptr;
            // A non-zero HRESULT makes this return null instead of throwing.
            int hrResult = _ServiceProvider.QueryService(ref serviceId, ref interfaceId, out ptr);
            if (hrResult == 0)
            {
                object service = null;
                if (ptr != IntPtr.Zero)
                {
                    service = Marshal.GetObjectForIUnknown(ptr);
                    // The runtime wrapper holds its own reference, so releasing the raw pointer
                    // balances the reference that QueryService returned.
                    Marshal.Release(ptr);
                }
                return service;
            }
            return null;
        }

        private object QueryService(Type serviceType, Type interfaceType)
        {
            if (serviceType == null)
                throw new ArgumentNullException("serviceType");
            if (interfaceType == null)
                throw new ArgumentNullException("interfaceType");
            // Takes the service and interface identifiers from the GUID attributes on the two
            // types.
            return QueryService(serviceType.GUID, interfaceType.GUID);
        }
        protected override void Initialize(EnvDTE.DTE dte)
        {
            // The base runs first so DTE is set before this object is registered for events.
            base.Initialize(dte);
            _ServiceProvider = dte as Microsoft.VisualStudio.OLE.Interop.IServiceProvider;
            if (_ServiceProvider == null)
            {
                DevExpress.SolriNex.Diagnostics.Core.Log.SendErrorWithStackTrace("Could not QI IOleServiceProvider from DTE.");
                return;
            }
            _SolutionBuildManager = QueryService(typeof(SVsSolutionBuildManager), typeof(IVsSolutionBuildManager)) as IVsSolutionBuildManager;
            if (_SolutionBuildManager == null)
            {
                DevExpress.SolriNex.Diagnostics.Core.Log.SendErrorWithStackTrace("Could not query IVsSolutionBuildManager service.");
                return;
            }
            // Is reached only when both lookups succeed. Either failure logs an error and leaves
            // the build manager null, so no build events arrive.
            _SolutionBuildManager.AdviseUpdateSolutionEvents(this, out _UpdateSolutionEventsCookie);
        }

        protected override void ShutDown()
        {
            // Unregisters with the cookie saved at advise time. If Initialize failed, the same
            // error is logged again instead.
            if (_SolutionBuildManager != null)
            {
                _SolutionBuildManager.UnadviseUpdateSolutionEvents(_UpdateSolutionEventsCookie);
            }
            else
            {
                DevExpress.SolriNex.Diagnostics.Core.Log.SendErrorWithStackTrace("Could not query IVsSolutionBuildManager service.");
            }
            base.ShutDown();
        }

        #region IVsUpdateSolutionEvents2 Members

        public int OnActiveProjectCfgChange(IVsHierarchy pIVsHierarchy)
        {
            // Treats a null hierarchy with an open solution as a solution-wide change and reports
            // the active configuration's name. A non-null hierarchy, or a null one with no
            // solution, goes to OnProjectConfigurationChanged.
            if ((pIVsHierarchy == null) && (DTE.Solution != null))
            {
                SolutionBuild sb = DTE.Solution.SolutionBuild;
                if ((sb != null) && (sb.ActiveConfiguration != null))
                {
                    OnActiveConfigurationChanged(sb.ActiveConfiguration.Name);
                }
            }
            else
            {
                OnProjectConfigurationChanged(pIVsHierarchy);
            }
            return 0;
        }

        public int UpdateProjectCfg_Begin(IVsHierarchy pHierProj, IVsCfg pCfgProj, IVsCfg pCfgSln, uint dwAction, ref int pfCancel)
        {
            return 0;
        }

        public int UpdateProjectCfg_Done(IVsHierarchy pHierProj, IVsCfg pCfgProj, IVsCfg pCfgSln, uint dwAction, int fSuccess, int fCancel)
        {
            return 0;
        }

        public int UpdateSolution_Begin(ref int pfCancelUpdate)
        {
            // pfCancelUpdate is left unchanged, so the build is never cancelled here.
            DevExpress.SolriNex.Core.EventNexus.OnSolutionBuildStarting(new DevExpress.SolriNex.Core.SolutionBuildStartingEventArgs());
            return 0;
        }

        public int UpdateSolution_Cancel()
        {
            return 0;
        }

        public int UpdateSolution_Done(int fSucceeded, int fModified, int fCancelCommand)
        {
            // Is raised for every completed update. fSucceeded, fModified and fCancelCommand are
            // not passed on.
            DevExpress.SolriNex.Core.EventNexus.OnSolutionBuildDone(new DevExpress.SolriNex.Core.SolutionBuildDoneEventArgs());
            return 0;
        }

        public int UpdateSolution_StartUpdate(ref int pfCancelUpdate)
        {
            return 0;
        }

        #endregion
    }
}
