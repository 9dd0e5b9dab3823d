// Stand-in of the host's automation model (EnvDTE): the DTE object over a solution folder of real files.
using System;
using System.IO;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class Dte : DTE {
		readonly string _Version;
		readonly MainWindow _MainWindow;
		readonly SolutionFolder _Solution;
		readonly DocumentList _Documents;
		readonly HostEvents _Events;

		public Dte(string version, string solutionFolder) {
			_Version = version;
			_MainWindow = new MainWindow(this);
			_Events = new HostEvents(this);
			_Documents = new DocumentList(this);
			_Solution = new SolutionFolder(this);
			if (!string.IsNullOrEmpty(solutionFolder))
				_Solution.Open(solutionFolder);
		}

		public string Version { get { return _Version; } }
		public string Name { get { return "Microsoft Visual Studio"; } }
		public string FullName { get { return typeof(Dte).Assembly.Location; } }
		public string FileName { get { return Path.GetFileName(FullName); } }
		public Window MainWindow { get { return _MainWindow; } }
		public Solution Solution { get { return _Solution; } }
		public Documents Documents { get { return _Documents; } }
		public Document ActiveDocument { get { return _Documents.Active; } }
		public Events Events { get { return _Events; } }
		internal HostEvents HostEvents { get { return _Events; } }
		internal DocumentList DocumentList { get { return _Documents; } }
		public DTE DTE { get { return this; } }
		public DTE Application { get { return this; } }
		public vsIDEMode Mode { get { return vsIDEMode.vsIDEModeDesign; } }
		public Window OpenFile(string ViewKind, string FileName) {
			return ((OpenDocument)_Documents.Open(FileName, "Auto", false)).ActiveWindow;
		}
		public bool get_IsOpenFile(string ViewKind, string FileName) {
			return _Documents.Find(FileName) != null;
		}
		public void Quit() {
			_Documents.CloseAll(vsSaveChanges.vsSaveChangesNo);
			_Solution.Close(false);
		}
	}

	/// <summary>
	/// The IDE's main window; there is no window on screen, so its handle is none.
	/// </summary>
	public sealed partial class MainWindow : Window {
		readonly Dte _DTE;
		public MainWindow(Dte dte) {
			_DTE = dte;
		}
		public IntPtr HWnd { get { return IntPtr.Zero; } }
		public vsWindowType Type { get { return vsWindowType.vsWindowTypeMainWindow; } }
		public DTE DTE { get { return _DTE; } }
		public Document Document { get { return null; } }
	}
}
