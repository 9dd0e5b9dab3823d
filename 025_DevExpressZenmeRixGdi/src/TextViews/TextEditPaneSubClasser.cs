/*
 * Subclasses VsTextEditPane windows and reports their creation and destruction to EventNexus. If
 * SolriNex is initialized when WM_CREATE arrives, it also registers the pane as a text view, but
 * only when the window sits under a VsEditPane whose parent is a VsSplitterRoot.
 */
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Win32;
using DevExpress.ZenmeRix.Win32.TextEditor;
using Microsoft.VisualStudio.TextManager.Interop;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	using SolriNex = DevExpress.SolriNex.Core.SolriNex;
	internal sealed class TextEditPaneSubClasser : WindowSubClasser {
		private const string CLASS_NAME = "VsTextEditPane";
		private const int GIMME_FOCUS = 0x0000042A;
		private const string CLS_VsTextEditPane = "VsTextEditPane";
		private const string CLS_VsEditPane = "VsEditPane";
		private const string CLS_VsSplitterRoot = "VsSplitterRoot";
		public TextEditPaneSubClasser(HWND handle)
			: base(handle) {
		}
		/// <summary>
		/// Walks two levels up: the pane, its VsEditPane parent, then the VsSplitterRoot
		/// grandparent; any empty handle or mismatched class rejects it.
		/// </summary>
		private bool IsValid(HWND handle) {
			if (handle.IsEmpty)
				return false;
			if (handle.ClassName != CLS_VsTextEditPane)
				return false;
			HWND parentEditPane = handle.ParentHandle;
			if (parentEditPane.IsEmpty)
				return false;
			if (parentEditPane.ClassName != CLS_VsEditPane)
				return false;
			HWND parentSplitterRoot = parentEditPane.ParentHandle;
			if (parentSplitterRoot.IsEmpty)
				return false;
			if (parentSplitterRoot.ClassName != CLS_VsSplitterRoot)
				return false;
			return true;
		}
		private void RegisterTextView() {
			HWND handle = this.Handle;
			if (!IsValid(handle))
				return;
			// A pane with no matching IVsTextView is skipped without creating a text view.
			IVsTextView vsTextView = SolriNex.TextViews.FindByHandle(handle);
			if (vsTextView != null)
				SolriNex.TextViews.CreateNewTextView(vsTextView);
		}
		#region EventInvocators
		/// <summary>
		/// Runs only from WM_CREATE while SolriNex is initialized, so panes created earlier are not
		/// registered by this path.
		/// </summary>
		protected override void OnInitialized() {
			base.OnInitialized();
			RegisterTextView();
		}
		protected override void OnWindowCreate() {
			base.OnWindowCreate();
			EventNexus.OnVsTextEditPaneCreate(Handle);
		}
		/// <summary>
		/// Invoked from WndProc on WM_DESTROY before the original procedure runs, while the window
		/// still exists; OnWindowDestroy follows later on WM_NCDESTROY.
		/// </summary>
		protected override void OnBeforeWindowDestroy() {
			base.OnBeforeWindowDestroy();
			EventNexus.OnVsTextEditPaneBeforeDestroy(Handle);
		}
		protected override void OnWindowDestroy() {
			base.OnWindowDestroy();
			EventNexus.OnVsTextEditPaneDestroy(Handle);
		}
		#endregion
		#region Properties
		protected override string ClassName { get { return CLASS_NAME; } }
		#endregion
	}
}
