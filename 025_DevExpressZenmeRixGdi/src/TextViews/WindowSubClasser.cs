/*
 * Replaces a window's procedure through SetWindowLong with a managed WndProc that wraps the
 * original. Each message may go to PreWindowProc handlers, which can cancel the original call and
 * set the result, then to the original procedure and PostWindowProc handlers; the Pre and Post
 * stages run only while Enabled is true. Lifecycle hooks fire on WM_DESTROY, WM_CREATE and
 * WM_NCDESTROY, and the last restores the old procedure and removes the handle from
 * WindowSubClassManager.
 */
using System;
using System.Runtime.InteropServices;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics.TextViews;
using DevExpress.SolriNex.Win32;
using CharSet = System.Runtime.InteropServices.CharSet;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	using SolriNex = DevExpress.SolriNex.Core.SolriNex;
	internal abstract class WindowSubClasser {
		private delegate IntPtr WindowProc(IntPtr hWnd, int uMsg, IntPtr wParam, IntPtr lParam);

		private const int GWL_WNDPROC = (-4);

		[DllImport("user32.dll", CharSet = CharSet.Auto)]
		private static extern IntPtr SetWindowLong(IntPtr hWnd, int nIndex, IntPtr dwNewLong);
		[DllImport("user32.dll", CharSet = CharSet.Auto)]
		private static extern IntPtr SetWindowLong(IntPtr hWnd, int nIndex, WindowProc dwNewLong);
		[DllImport("user32.dll", CharSet = CharSet.Auto)]
		private static extern IntPtr CallWindowProc(IntPtr lpPrevWndFunc, IntPtr hWnd, int uMsg, IntPtr wParam, IntPtr lParam);

		private HWND _Handle;
		private bool _Enabled;
		/// <summary>
		/// Keeps the delegate referenced so the garbage collector cannot reclaim it while native
		/// code still calls the window procedure.
		/// </summary>
		private WindowProc _WindowProc;
		private IntPtr _OldWindowProc = IntPtr.Zero;

		protected abstract string ClassName { get; }
		#region Constructors and destructor
		public WindowSubClasser(HWND handle) {
			if (handle.IsEmpty)
				throw new ArgumentException("Handle cannot be empty.", "handle");
			// The constructor calls the abstract ClassName, so subclasses must return a value that
			// does not depend on their own constructor having run.
			if (handle.ClassName != this.ClassName)
				throw new ArgumentException(String.Format("Class name of handle must be '{0}'.", this.ClassName), "handle");
			this._Handle = handle;
			Hook();
		}
		#endregion
		#region Methods
		private void Hook() {
			if (this._WindowProc != null)
				return;
			this._WindowProc = new WindowProc(WndProc);
			// SetWindowLong returns the previous procedure, stored so messages can be forwarded
			// and the hook undone.
			this._OldWindowProc = SetWindowLong((IntPtr)this._Handle, GWL_WNDPROC, this._WindowProc);
		}

		private void Unhook() {
			if (this._WindowProc == null)
				return;
			SetWindowLong((IntPtr)this._Handle, GWL_WNDPROC, this._OldWindowProc);
			this._WindowProc = null;
			this._OldWindowProc = IntPtr.Zero;
			WindowSubClassManager.RemoveSubClass((IntPtr)this._Handle);
		}

		private IntPtr WndProc(IntPtr hWnd, int uMsg, IntPtr wParam, IntPtr lParam) {
			// A message arriving before the old procedure was stored would have nowhere to be
			// forwarded.
			if (this._WindowProc == null || this._OldWindowProc == IntPtr.Zero)
				throw new System.InvalidOperationException("TextEditPaneSubClasser.WndProc called before hooking was completed.");

			if (uMsg == (int)WindowMessage.WM_DESTROY)
				OnBeforeWindowDestroy();

			IntPtr lResult = IntPtr.Zero;
			bool cancelDefault = false;
			// New subclassers start disabled, since _Enabled defaults to false, so until Enable is
			// called only the original procedure and lifecycle hooks run.
			if (this._Enabled)
				OnPreWindowProc(hWnd, (WindowMessage)uMsg, wParam, lParam, ref lResult, ref cancelDefault);
			// When a handler cancels, neither the original procedure nor PostWindowProc runs, and
			// lResult is whatever the handler set.
			if (!cancelDefault) {
				lResult = CallOldWindowProc(hWnd, uMsg, wParam, lParam);
				if (this._Enabled)
					OnPostWindowProc(hWnd, (WindowMessage)uMsg, wParam, lParam, ref lResult);
			}

			// Creation notifications come after the original procedure has handled WM_CREATE, so
			// the window is fully created; registration happens only once SolriNex has
			// initialized.
			if (uMsg == (int)WindowMessage.WM_CREATE) {
				if (SolriNex.Initialized == true) {
					OnInitialized();
				}

				OnWindowCreate();
			}

			if (uMsg == (int)WindowMessage.WM_NCDESTROY) {
				OnWindowDestroy();
				// WM_NCDESTROY is the last message a window receives, so unhooking here restores
				// the original procedure before the handle goes away.
				Unhook();
			}

			return lResult;
		}

		private IntPtr CallOldWindowProc(IntPtr hWnd, int uMsg, IntPtr wParam, IntPtr lParam) {
			IntPtr retVal = IntPtr.Zero;
			int errorCount = 0;
			bool retry = true;

			// Retries up to five times on a managed exception, logging each one; after five
			// failures the result is zero.
			while ((retry) && (errorCount < 5)) {
				try {
					retry = false;
					retVal = CallWindowProc(this._OldWindowProc, hWnd, uMsg, wParam, lParam);
				} catch (Exception ex) {
					Log.SendException(ex);
					++errorCount;
					retry = true;
				}
			}
			if (errorCount == 5)
				retVal = IntPtr.Zero;

			return retVal;
		}
		#endregion
		#region Events

		#region PreWindowProc
		public event PreWindowProcEventHandler PreWindowProc;
		#endregion
		#region PostWindowProc
		public event PostWindowProcEventHandler PostWindowProc;
		#endregion

		#endregion
		#region EventInvocators
		protected virtual void OnInitialized() { }
		protected virtual void OnWindowCreate() { }
		protected virtual void OnBeforeWindowDestroy() { }
		protected virtual void OnWindowDestroy() { }
		protected virtual void OnPreWindowProc(IntPtr hWnd, WindowMessage uMsg, IntPtr wParam, IntPtr lParam, ref IntPtr lResult, ref bool cancelDefault) {
			if (PreWindowProc != null)
				PreWindowProc(hWnd, uMsg, wParam, lParam, ref lResult, ref cancelDefault);
		}
		protected virtual void OnPostWindowProc(IntPtr hWnd, WindowMessage uMsg, IntPtr wParam, IntPtr lParam, ref IntPtr lResult) {
			if (PostWindowProc != null)
				PostWindowProc(hWnd, uMsg, wParam, lParam, ref lResult);
		}
		#endregion
		#region Properties

		public void Enable() {
			this._Enabled = true;
		}
		public void Disable() {
			this._Enabled = false;
		}
		public bool Enabled { get { return this._Enabled; } set { this._Enabled = value; } }
		public HWND Handle { get { return this._Handle; } }

		#endregion
	}
}
