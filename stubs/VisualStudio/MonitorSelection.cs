// Stand-in of the shell's selection monitor (IVsMonitorSelection): UI contexts by cookie, and the sinks told
// when one changes.
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.Shell.Interop;

namespace VisualStudio {
	public sealed class MonitorSelection : IVsMonitorSelection {
		const int E_NOTIMPL = unchecked((int)0x80004001);
		const int E_INVALIDARG = unchecked((int)0x80070057);
		readonly List<Guid> _Contexts = new List<Guid>();
		readonly HashSet<uint> _Active = new HashSet<uint>();
		readonly Dictionary<uint, IVsSelectionEvents> _Sinks = new Dictionary<uint, IVsSelectionEvents>();
		uint _LastSinkCookie;

		/// <summary>
		/// Each UI context gets a cookie on first request: its place in the list, from 1.
		/// </summary>
		public int GetCmdUIContextCookie(ref Guid rguidCmdUI, out uint pdwCmdUICookie) {
			int index = _Contexts.IndexOf(rguidCmdUI);
			if (index < 0) {
				_Contexts.Add(rguidCmdUI);
				index = _Contexts.Count - 1;
			}
			pdwCmdUICookie = (uint)index + 1;
			return 0;
		}
		public int IsCmdUIContextActive(uint dwCmdUICookie, out int pfActive) {
			pfActive = _Active.Contains(dwCmdUICookie) ? 1 : 0;
			return dwCmdUICookie >= 1 && dwCmdUICookie <= _Contexts.Count ? 0 : E_INVALIDARG;
		}
		/// <summary>
		/// A change of state is told to every sink advised at that moment; setting the same state again is not.
		/// </summary>
		public int SetCmdUIContext(uint dwCmdUICookie, int fActive) {
			if (dwCmdUICookie < 1 || dwCmdUICookie > _Contexts.Count)
				return E_INVALIDARG;
			bool changed = fActive != 0 ? _Active.Add(dwCmdUICookie) : _Active.Remove(dwCmdUICookie);
			if (changed)
				foreach (IVsSelectionEvents sink in new List<IVsSelectionEvents>(_Sinks.Values))
					sink.OnCmdUIContextChanged(dwCmdUICookie, fActive != 0 ? 1 : 0);
			return 0;
		}
		public bool IsActive(Guid context) {
			uint cookie;
			GetCmdUIContextCookie(ref context, out cookie);
			return _Active.Contains(cookie);
		}
		public int AdviseSelectionEvents(IVsSelectionEvents pSink, out uint pdwCookie) {
			pdwCookie = ++_LastSinkCookie;
			_Sinks[pdwCookie] = pSink;
			return 0;
		}
		public int UnadviseSelectionEvents(uint dwCookie) {
			_Sinks.Remove(dwCookie);
			return 0;
		}
		public int AdvisedSinkCount { get { return _Sinks.Count; } }

		public int GetCurrentSelection(out IntPtr ppHier, out uint pitemid, out IVsMultiItemSelect ppMIS, out IntPtr ppSC) {
			ppHier = IntPtr.Zero; pitemid = 0; ppMIS = null; ppSC = IntPtr.Zero;
			return E_NOTIMPL;
		}
		public int GetCurrentElementValue(uint elementid, out object pvarValue) { pvarValue = null; return E_NOTIMPL; }
	}
}
