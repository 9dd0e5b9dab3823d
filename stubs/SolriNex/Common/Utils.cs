// Stand-in of the add-in's warning dialog: the host stand-in has no one to answer a modal window, so the
// warning goes to the log (System.Diagnostics.Trace) with its title and text.
using System.Diagnostics;
using DevExpress.SolriNex.Win32;

namespace DevExpress.Common.Utils {
	public static class WarningDialog {
		public static void ShowDialog(HWND owner, string title, string text) {
			Trace.WriteLine(title + ": " + text, "Warning");
		}
	}
}
