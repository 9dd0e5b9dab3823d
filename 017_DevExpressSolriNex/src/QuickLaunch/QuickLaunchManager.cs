/*
 * Obtains Visual Studio's global search service through the DTE object's OLE service provider and
 * uses it to register or remove one menu search provider. Initialize must run first, and until it
 * has found the service, both register and unregister return without effect.
 */
using System;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.QuickLaunch;
using DevExpress.SolriNex.VSCore11.QuickLaunchIntegration;
using EnvDTE;
using Window = EnvDTE.Window;
using System.Runtime.InteropServices;
using IServiceProvider = Microsoft.VisualStudio.OLE.Interop.IServiceProvider;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.Shell;
using Microsoft.VisualStudio;

namespace DevExpress.SolriNex.QuickLaunch
{
    public partial class QuickLaunchManager : IVsQuickLaunchManager
    {
        private IServiceProvider _ServiceProvider;
        private IVsGlobalSearch _VsGlobalSearch;

        private object QueryService(Type serviceType, Type interfaceType) {
            if (serviceType == null)
                throw new ArgumentNullException("serviceType");
            if (interfaceType == null)
                throw new ArgumentNullException("interfaceType");
            return QueryService(serviceType.GUID, interfaceType.GUID);
        }
        /// <summary>
        /// Returns null when QueryService fails or yields a null pointer, and throws
        /// ObjectDisposedException when no provider has been set.
        /// </summary>
        private object QueryService(Guid serviceId, Guid interfaceId)
        {
            if (_ServiceProvider == null)
                throw new ObjectDisposedException("OleServiceProvider");

            IntPtr ptr;
            int hr = _ServiceProvider.QueryService(ref serviceId, ref interfaceId, out ptr);
            if (hr == VSConstants.S_OK)
            {
                object service = null;
                if (ptr != IntPtr.Zero)
                {
                    service = Marshal.GetObjectForIUnknown(ptr);
                    // The runtime wrapper holds its own reference, so the reference handed out by
                    // QueryService is released here to keep the count balanced.
                    Marshal.Release(ptr);
                }
                return service;
            }
            return null;
        }
        public void RegisterSolriNexMenuSearcher()
        {
            if (_VsGlobalSearch == null)
                return;
            // Registers at most one provider; a second call while one is held does nothing.
            if (_SearchProvider != null)
                return;
            _SearchProvider = new SolriNexMenuSearchProvider();
            _VsGlobalSearch.RegisterProvider(_SearchProvider);
        }

        public void UnregisterSolriNexMenuSearcher()
        {
            if (_VsGlobalSearch == null)
                return;
            if (_SearchProvider == null)
                return;
            // The provider is removed by its Category GUID and then forgotten, so it can be
            // registered again.
            _VsGlobalSearch.UnregisterProvider(_SearchProvider.Category);
            _SearchProvider = null;
        }
        public void Initialize(DTE dte)
        {
            // A DTE that is not an OLE service provider leaves the search service unset.
            _ServiceProvider = dte as IServiceProvider;
            if (_ServiceProvider == null)
                return;
            _VsGlobalSearch = QueryService(typeof(SVsGlobalSearch), typeof(IVsGlobalSearch)) as IVsGlobalSearch;
        }
    }
}
