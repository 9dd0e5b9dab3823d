// Stand-in of the add-in's Win32 helpers: window handles and HRESULT values.
using System;

namespace DevExpress.SolriNex.Win32 {
	public partial struct HWND {
		readonly IntPtr _Handle;
		public HWND(IntPtr handle) {
			_Handle = handle;
		}
		public HWND(int handle) : this(new IntPtr(handle)) { }
		public IntPtr Handle { get { return _Handle; } }
		/// <summary>The window's rectangle in screen coordinates.</summary>
		public RECT WindowRect { get { return NativeMethods.GetWindowRect(this); } }
		public HDC GetWindowDC() { return new HDC(NativeMethods.GetWindowDC(_Handle)); }
		public static implicit operator HWND(IntPtr handle) { return new HWND(handle); }
		public static explicit operator IntPtr(HWND window) { return window._Handle; }
	}
	/// <summary>The same checks under the name the font-and-colour code uses, and the throw of a failure.</summary>
	public static class HRESULT {
		public static bool Succeeded(int hr) {
			return DevExpress.ZenmeRix.Win32.HResult.Succeeded(hr);
		}
		public static bool Failed(int hr) {
			return DevExpress.ZenmeRix.Win32.HResult.Failed(hr);
		}
		public static void ThrowOnError(int hr) {
			if (Failed(hr))
				System.Runtime.InteropServices.Marshal.ThrowExceptionForHR(hr);
		}
	}
}

namespace DevExpress.ZenmeRix.Win32 {
	public static class HResult {
		public const int S_OK = 0;
		public const int E_NOTIMPL = unchecked((int)0x80004001);
		public const int E_FAIL = unchecked((int)0x80004005);
		public const int E_UNEXPECTED = unchecked((int)0x8000FFFF);
		public const int E_INVALIDARG = unchecked((int)0x80070057);

		public static bool Succeeded(int hr) {
			return hr >= 0;
		}
		public static bool Failed(int hr) {
			return hr < 0;
		}
	}
}

namespace DevExpress.SolriNex.Win32.Interfaces {
	/// <summary>The accessibility object of a window (MSAA), as the host's accessibility events hand it on.</summary>
	public interface IAccessible {
	}
}
