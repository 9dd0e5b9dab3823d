/*
 * Holds one process-wide COM service provider and looks up Visual Studio services through it.
 * SetUp stores the provider and must run before any GetService call. TearDown clears it, and after
 * that every query logs an error and returns null. GetService forwards to QueryService, which asks
 * the provider for a service by the GUIDs of the two interop types, wraps the returned IUnknown
 * pointer as a managed object and then releases the raw pointer.
 */
using System;
using System.Runtime.InteropServices;

namespace DevExpress.SolriNex.Shell {
  /// <summary>
  /// This class provides the primary means of querying VS services outside of class library assemblies.
  /// </summary>
  public static class Services {
    /// <summary>
    /// Null until SetUp runs and again after TearDown; all queries read this one shared field.
    /// </summary>
    static Microsoft.VisualStudio.OLE.Interop.IServiceProvider g_ServiceProvider;

    private static TInterface QueryService<TService, TInterface>() where TService : class where TInterface : class {
      if (g_ServiceProvider == null) {
        Diagnostics.Interop.Log.SendErrorWithStackTrace("Cannot query for service '{0}' because IOleServiceProvider is not set.", typeof(TService).FullName);
        return default(TInterface);
      }
      // Type.GUID reads the GuidAttribute of the interop type, so TService picks the service and
      // TInterface picks the interface requested from it.
      Guid clsid = typeof(TService).GUID;
      Guid iid = typeof(TInterface).GUID;
      int hr = g_ServiceProvider.QueryService(ref clsid, ref iid, out IntPtr pServiceIUnknown);
      if (ZenmeRix.Win32.HResult.Failed(hr)) {
        Diagnostics.Interop.Log.SendErrorWithStackTrace("Bad HRESULT (0x{0:x8}) returned from IOleServiceProvider.QueryService( {1}, {2} ).", hr, typeof(TService), typeof(TInterface));
        return default(TInterface);
      }
      if (pServiceIUnknown == IntPtr.Zero) {
        Diagnostics.Interop.Log.SendErrorWithStackTrace("Nil pointer returned from IOleServiceProvider.QueryService( {0}, {1} ).", typeof(TService), typeof(TInterface));
        return default(TInterface);
      }
      TInterface service;
      try {
        // The cast yields null if the wrapped object does not implement TInterface, so callers
        // must check for null even when the HRESULT succeeded.
        service = Marshal.GetObjectForIUnknown(pServiceIUnknown) as TInterface;
      }
      finally {
        // The wrapper keeps its own reference, so the raw pointer from QueryService is released in
        // every case, even if wrapping throws.
        Marshal.Release(pServiceIUnknown);
      }
      return service;
    }

    internal static void SetUp(Microsoft.VisualStudio.OLE.Interop.IServiceProvider serviceProvider) {
      if (serviceProvider == null)
        throw new ArgumentNullException("serviceProvider");
      g_ServiceProvider = serviceProvider;
    }

    internal static void TearDown() {
      g_ServiceProvider = null;
    }

    public static TInterface GetService<TService, TInterface>() where TService : class where TInterface : class {
      return QueryService<TService, TInterface>();
    }
  }
}
