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

namespace DevExpress.SolriNex.Common {
	public static class PathConstants {
		/// <summary>The products the add-in's installs are named by (their extensions' names).</summary>
		public static readonly System.Collections.Generic.List<string> ProductsNames = new System.Collections.Generic.List<string> { "ZenmeRix", "SolriNex" };
	}
}

namespace DevExpress.ZenmeRix.IO {
	public static class FileUtilities {
		/// <summary>Writes the stream's whole content to the file, replacing it.</summary>
		public static void WriteFile(string fileName, System.IO.Stream stream) {
			stream.Position = 0;
			using (System.IO.FileStream file = new System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.Write))
				stream.CopyTo(file);
		}
	}
}
