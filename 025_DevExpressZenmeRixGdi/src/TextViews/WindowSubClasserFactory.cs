/*
 * Builds the subclasser matching a window's class name, VsEditPane or VsTextEditPane; any other
 * class yields null.
 */
using DevExpress.SolriNex.Win32;

namespace DevExpress.ZenmeRix.Gdi.TextViews {
	internal class WindowSubClasserFactory {
		private const string CLS_VsEditPane = "VsEditPane";
		private const string CLS_VsTextEditPane = "VsTextEditPane";
		private WindowSubClasserFactory() { }
		public static WindowSubClasser GetNew(HWND handle) {
			if (handle.ClassName == CLS_VsEditPane)
				return new EditPaneSubClasser(handle);
			if (handle.ClassName == CLS_VsTextEditPane)
				return new TextEditPaneSubClasser(handle);
			return null;
		}
	}
}
