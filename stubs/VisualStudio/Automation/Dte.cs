// Stand-in of the host's automation model (EnvDTE): the DTE object over a solution folder of real files.
using System;
using System.IO;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class Dte : DTE, EnvDTE80.DTE2, Microsoft.VisualStudio.OLE.Interop.IServiceProvider {
		readonly string _Version;
		readonly MainWindow _MainWindow;
		readonly SolutionFolder _Solution;
		readonly DocumentList _Documents;
		readonly HostEvents _Events;

		readonly Microsoft.VisualStudio.OLE.Interop.IServiceProvider _Services;

		public Dte(string version, string solutionFolder, Microsoft.VisualStudio.OLE.Interop.IServiceProvider services) {
			_Version = version;
			_Services = services;
			_MainWindow = new MainWindow(this);
			_Events = new HostEvents(this);
			_Documents = new DocumentList(this);
			_Solution = new SolutionFolder(this);
			if (!string.IsNullOrEmpty(solutionFolder))
				_Solution.Open(solutionFolder);
		}

		public string Version { get { return _Version; } }
		/// <summary>The editor's text manager, whose marker types the documents' buffers use.</summary>
		public TextManager TextManager { get; internal set; }
		/// <summary>The shell's services, as the DTE gives them to one who asks it as a service provider.</summary>
		public int QueryService(ref Guid guidService, ref Guid riid, out IntPtr ppvObject) {
			return _Services.QueryService(ref guidService, ref riid, out ppvObject);
		}
		public string Name { get { return "Microsoft Visual Studio"; } }
		public string FullName { get { return typeof(Dte).Assembly.Location; } }
		public string FileName { get { return Path.GetFileName(FullName); } }
		public Window MainWindow { get { return _MainWindow; } }
		/// <summary>Source control of the solution's files: no provider is installed, so no file is under it.</summary>
		public SourceControl SourceControl { get { return (SourceControl)new HostSourceControl().Proxy; } }
		public MainWindow HostMainWindow { get { return _MainWindow; } }
		public Solution Solution { get { return _Solution; } }
		public Documents Documents { get { return _Documents; } }
		public Document ActiveDocument { get { return _Documents.Active; } }
		public Events Events { get { return _Events; } }
		internal HostEvents HostEvents { get { return _Events; } }
		internal DocumentList DocumentList { get { return _Documents; } }
		public DTE DTE { get { return this; } }
		public DTE Application { get { return this; } }
		public vsIDEMode Mode { get { return vsIDEMode.vsIDEModeDesign; } }
		HostCommandBars _CommandBars;
		public object CommandBars {
			get {
				if (_CommandBars == null)
					_CommandBars = new HostCommandBars(this);
				return _CommandBars.Proxy;
			}
		}
		public HostCommandBars HostCommandBars { get { CommandBars.ToString(); return _CommandBars; } }
		/// <summary>The active document's window, else the main window.</summary>
		public Window ActiveWindow { get { return ActiveDocument != null ? ActiveDocument.ActiveWindow : _MainWindow; } }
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
	/// The IDE's main window: a Windows Forms window on screen, made when it is first asked for.
	/// </summary>
	public sealed partial class MainWindow : Window {
		readonly Dte _DTE;
		System.Windows.Forms.Form _Form;
		public MainWindow(Dte dte) {
			_DTE = dte;
		}
		public System.Windows.Forms.Form Form {
			get {
				if (_Form == null) {
					_Form = new System.Windows.Forms.Form { Text = _DTE.Name, StartPosition = System.Windows.Forms.FormStartPosition.Manual, Bounds = new System.Drawing.Rectangle(0, 0, 1024, 768) };
					_Form.Show();
				}
				return _Form;
			}
		}
		public IntPtr HWnd { get { return Form.Handle; } }
		/// <summary>The shell closes its window as it shuts down.</summary>
		internal void Close() {
			if (_Form != null)
				_Form.Dispose();
			_Form = null;
		}
		public vsWindowType Type { get { return vsWindowType.vsWindowTypeMainWindow; } }
		public DTE DTE { get { return _DTE; } }
		public Document Document { get { return null; } }
	}
}

namespace VisualStudio.Automation {
	public sealed class HostSourceControl : HostObject {
		public HostSourceControl() : base(typeof(SourceControl)) {
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = false;
			return name == "IsItemUnderSCC" || name == "IsItemCheckedOut";
		}
	}
}
