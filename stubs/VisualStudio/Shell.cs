// Stand-in of the shell (IVsShell): its properties, and the sinks told when one changes.
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.Shell.Interop;

namespace VisualStudio {
	public sealed class Shell : IVsShell {
		const int E_NOTIMPL = unchecked((int)0x80004001);
		readonly Dictionary<int, object> _Properties = new Dictionary<int, object>();
		readonly Dictionary<uint, IVsShellPropertyEvents> _Sinks = new Dictionary<uint, IVsShellPropertyEvents>();
		uint _LastCookie;

		public Shell() {
			_Properties[(int)__VSSPROPID.VSSPROPID_Zombie] = true;
			_Properties[(int)__VSSPROPID.VSSPROPID_IsInCommandLineMode] = false;
		}
		/// <summary>
		/// GetProperty knows only the properties set here, zombie and command-line mode at first,
		/// and answers E_NOTIMPL for the rest, which the shell supplies.
		/// </summary>
		public int GetProperty(int propid, out object pvar) {
			return _Properties.TryGetValue(propid, out pvar) ? 0 : E_NOTIMPL;
		}
		/// <summary>
		/// Sets the property and tells every sink advised at that moment.
		/// </summary>
		public int SetProperty(int propid, object var) {
			_Properties[propid] = var;
			foreach (IVsShellPropertyEvents sink in new List<IVsShellPropertyEvents>(_Sinks.Values))
				sink.OnShellPropertyChange(propid, var);
			return 0;
		}
		public int AdviseShellPropertyChanges(IVsShellPropertyEvents pSink, out uint pdwCookie) {
			pdwCookie = ++_LastCookie;
			_Sinks[pdwCookie] = pSink;
			return 0;
		}
		public int UnadviseShellPropertyChanges(uint dwCookie) {
			_Sinks.Remove(dwCookie);
			return 0;
		}
		public int AdvisedSinkCount { get { return _Sinks.Count; } }

		public int GetPackageEnum(out IEnumPackages ppenum) { ppenum = null; return E_NOTIMPL; }
		public int AdviseBroadcastMessages(IVsBroadcastMessageEvents pSink, out uint pdwCookie) { pdwCookie = 0; return E_NOTIMPL; }
		public int UnadviseBroadcastMessages(uint dwCookie) { return E_NOTIMPL; }
		/// <summary>
		/// LoadPackage loads nothing in this stub and returns E_NOTIMPL, unlike the shell, which
		/// loads the package and hands it back.
		/// </summary>
		public int LoadPackage(ref Guid guidPackage, out IVsPackage ppPackage) { ppPackage = null; return E_NOTIMPL; }
		public int LoadPackageString(ref Guid guidPackage, uint resid, out string pbstrOut) { pbstrOut = null; return E_NOTIMPL; }
		public int LoadUILibrary(ref Guid guidPackage, uint dwExFlags, out IntPtr phinstOut) { phinstOut = IntPtr.Zero; return E_NOTIMPL; }
		public int IsPackageInstalled(ref Guid guidPackage, out int pfInstalled) { pfInstalled = 0; return E_NOTIMPL; }
		public int IsPackageLoaded(ref Guid guidPackage, out IVsPackage ppPackage) { ppPackage = null; return E_NOTIMPL; }
	}
}
