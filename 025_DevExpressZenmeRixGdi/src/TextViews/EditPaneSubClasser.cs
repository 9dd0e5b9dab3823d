/*
 * Subclasses a window whose class must be VsEditPane, adding no behavior beyond the base
 * WindowSubClasser hook.
 */
using DevExpress.SolriNex.Win32;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	internal sealed class EditPaneSubClasser : WindowSubClasser {
		private const string CLS_VsEditPane = "VsEditPane";
		public EditPaneSubClasser(HWND handle)
			: base(handle) {
		}
		protected override string ClassName { get { return CLS_VsEditPane; } }
	}
}
