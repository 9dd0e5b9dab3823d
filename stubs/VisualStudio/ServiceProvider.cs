// Stand-in of the shell's service provider: the services a package asks for, by service GUID.
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using IOleServiceProvider = Microsoft.VisualStudio.OLE.Interop.IServiceProvider;

namespace VisualStudio {
	public sealed class ServiceProvider : IOleServiceProvider {
		const int E_NOINTERFACE = unchecked((int)0x80004002);
		readonly Dictionary<Guid, object> _Services = new Dictionary<Guid, object>();

		public void Add(Type serviceType, object service) {
			_Services[serviceType.GUID] = service;
		}
		public void Add(Guid serviceId, object service) {
			_Services[serviceId] = service;
		}
		public int QueryService(ref Guid guidService, ref Guid riid, out IntPtr ppvObject) {
			object service;
			if (!_Services.TryGetValue(guidService, out service)) {
				ppvObject = IntPtr.Zero;
				return E_NOINTERFACE;
			}
			ppvObject = Marshal.GetIUnknownForObject(service);
			return 0;
		}
	}
}
