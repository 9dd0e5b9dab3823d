// Stand-in of the shell's service provider: the services a package asks for, by service GUID.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using IOleServiceProvider = Microsoft.VisualStudio.OLE.Interop.IServiceProvider;

namespace VisualStudio {
	public sealed class ServiceProvider : IOleServiceProvider {
		const int E_NOINTERFACE = unchecked((int)0x80004002);
		readonly Dictionary<Guid, object> _Services = new Dictionary<Guid, object>();
		readonly Dictionary<Guid, IOleServiceProvider> _Proffered = new Dictionary<Guid, IOleServiceProvider>();

		public void Add(Type serviceType, object service) {
			_Services[serviceType.GUID] = service;
		}
		public void Add(Guid serviceId, object service) {
			_Services[serviceId] = service;
		}
		/// <summary>A service a package proffers: its own service provider answers for it.</summary>
		public void Proffer(Guid serviceId, IOleServiceProvider proffered) {
			_Proffered[serviceId] = proffered;
		}
		public void Revoke(Guid serviceId) {
			_Proffered.Remove(serviceId);
		}
		public int QueryService(ref Guid guidService, ref Guid riid, out IntPtr ppvObject) {
			object service;
			IOleServiceProvider proffered;
			if (_Proffered.TryGetValue(guidService, out proffered))
				return proffered.QueryService(ref guidService, ref riid, out ppvObject);
			if (!_Services.TryGetValue(guidService, out service)) {
				ppvObject = IntPtr.Zero;
				return E_NOINTERFACE;
			}
			// This stub ignores riid and gives back the service's IUnknown, whereas
			// IServiceProvider.QueryService returns the interface that riid names.
			ppvObject = Marshal.GetIUnknownForObject(service);
			return 0;
		}
	}
}
