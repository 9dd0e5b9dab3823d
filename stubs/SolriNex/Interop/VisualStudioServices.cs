// Stand-in of the add-in's access to the host's services: queries the service provider the package was sited
// with (IServiceProvider.QueryService), and hands on UI-context changes to the add-in.
using System;
using System.Runtime.InteropServices;
using Microsoft.VisualStudio.Shell.Interop;
using IOleServiceProvider = Microsoft.VisualStudio.OLE.Interop.IServiceProvider;

namespace DevExpress.ZenmeRix.Interop {
	public static class VisualStudioServices {
		static readonly Guid IID_IUnknown = new Guid("00000000-0000-0000-C000-000000000046");
		static IOleServiceProvider _ServiceProvider;

		public static void Start(IOleServiceProvider serviceProvider) {
			_ServiceProvider = serviceProvider;
		}
		public static void Stop() {
			_ServiceProvider = null;
		}
		/// <summary>
		/// The service registered under TService's GUID as TInterface, or null before Start, after Stop, or
		/// when the host has no such service.
		/// </summary>
		public static TInterface Query<TService, TInterface>() where TInterface : class {
			IOleServiceProvider serviceProvider = _ServiceProvider;
			if (serviceProvider == null)
				return null;
			Guid service = typeof(TService).GUID;
			Guid iid = IID_IUnknown;
			IntPtr unknown;
			if (serviceProvider.QueryService(ref service, ref iid, out unknown) < 0 || unknown == IntPtr.Zero)
				return null;
			try {
				return Marshal.GetObjectForIUnknown(unknown) as TInterface;
			}
			finally {
				Marshal.Release(unknown);
			}
		}
		/// <summary>The service registered under a service id as TInterface (null as for Query&lt;TService, TInterface&gt;).</summary>
		public static TInterface Query<TInterface>(Guid service) where TInterface : class {
			IOleServiceProvider serviceProvider = _ServiceProvider;
			if (serviceProvider == null)
				return null;
			Guid iid = IID_IUnknown;
			IntPtr unknown;
			if (serviceProvider.QueryService(ref service, ref iid, out unknown) < 0 || unknown == IntPtr.Zero)
				return null;
			try {
				return Marshal.GetObjectForIUnknown(unknown) as TInterface;
			}
			finally {
				Marshal.Release(unknown);
			}
		}
		/// <summary>The service registered under a service id, when it is of the type; else null.</summary>
		public static object Query(Type type, Guid service) {
			object result = Query<object>(service);
			return result != null && type != null && type.IsInstanceOfType(result) ? result : null;
		}
		/// <summary>The host's automation object.</summary>
		public static EnvDTE.DTE DTE {
			get { return Query<SDTE, EnvDTE.DTE>(); }
		}
		public static IVsMonitorSelection VsShellMonitorSelection {
			get { return Query<SVsShellMonitorSelection, IVsMonitorSelection>(); }
		}
	}

	/// <summary>
	/// Hands each UI context that becomes active while the add-in is loaded on to the add-in's handlers.
	/// </summary>
	public static class VsProjectUIContextCheck {
		public static event Action<uint> ContextActivated;

		public static void OnCmdUIContextChanged(uint cookie) {
			Action<uint> handler = ContextActivated;
			if (handler != null)
				handler(cookie);
		}
	}
}
