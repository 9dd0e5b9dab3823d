// Stand-in of the Visual Studio host: a DTE over a solution folder, the shell's services and its UI thread;
// it creates and sites a package, reports startup complete, raises UI-context changes and runs commands.
using System;
using System.ComponentModel.Design;
using System.IO;
using System.Drawing.Design;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Threading;
using EnvDTE;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using Microsoft.VisualStudio.TextManager.Interop;

namespace VisualStudio {
	public sealed class VisualStudioHost {
		/// <summary>
		/// The version the host reports unless it is told another: Visual Studio 2010.
		/// </summary>
		public const string DefaultVersion = "10.0";
		const int VariantSize = 24;

		readonly UIThread _UIThread = new UIThread();
		readonly Shell _Shell = new Shell();
		readonly MonitorSelection _MonitorSelection = new MonitorSelection();
		readonly Toolbox _Toolbox = new Toolbox();
		readonly Automation.Dte _DTE;
		readonly ServiceProvider _Services = new ServiceProvider();
		readonly SolutionBuildManager _SolutionBuildManager = new SolutionBuildManager();
		readonly Debugger _Debugger = new Debugger();
		readonly FontsAndColors _FontsAndColors;
		/// <summary>
		/// The Extension Manager and the component model, like the global services that hold them, live as long as
		/// the process; each host points them at its version's Extensions folder.
		/// </summary>
		static readonly Microsoft.VisualStudio.ExtensionManager.ExtensionManagerService _Extensions = new Microsoft.VisualStudio.ExtensionManager.ExtensionManagerService(null);
		static readonly ComponentModel _ComponentModel = new ComponentModel(_Extensions);
		/// <summary>The shell's global search lives as long as its process (it outlives a package's manager).</summary>
		static readonly GlobalSearch _GlobalSearch = new GlobalSearch();
		readonly System.Collections.Generic.List<IVsPackage> _Packages = new System.Collections.Generic.List<IVsPackage>();

		public VisualStudioHost(string solutionFolder) : this(solutionFolder, DefaultVersion) {
		}
		/// <summary>A host that reports the version given: "9.0" (2008), "10.0" (2010) or "11.0" (2012).</summary>
		public VisualStudioHost(string solutionFolder, string version) {
			SynchronizationContext.SetSynchronizationContext(_UIThread);
			// The UI thread keeps the host's context: Mono's Windows Forms would put its own in place as the first window is made.
			System.Windows.Forms.WindowsFormsSynchronizationContext.AutoInstall = false;
			_DTE = new Automation.Dte(version, solutionFolder, _Services);
			_SolutionBuildManager.Events = _DTE.HostEvents.Build;
			_DTE.SolutionBuildManager = _SolutionBuildManager;
			_Debugger.Events = _DTE.HostEvents.Debugger;
			_Services.Add(typeof(SVsShell), _Shell);
			_Services.Add(typeof(SVsShellMonitorSelection), _MonitorSelection);
			_Services.Add(typeof(SDTE), _DTE);
			_Services.Add(typeof(SVsUIShell), new UIShell(_DTE).Proxy);
			_Services.Add(typeof(IToolboxService), _Toolbox);
			_Services.Add(typeof(SVsSolutionBuildManager), _SolutionBuildManager.Proxy);
			_Services.Add(typeof(SVsShellDebugger), _Debugger.Proxy);
			// The Extension Manager (SVsExtensionManager) and MEF's component model came with Visual Studio 2010.
			_Extensions.Folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Microsoft", "VisualStudio", version, "Extensions");
			if (version != "9.0") {
				_Services.Add(new Guid("316F4DE6-3CA4-4f0d-B003-962D28F65238"), _Extensions);
				_Services.Add(typeof(Microsoft.VisualStudio.ComponentModelHost.SComponentModel), _ComponentModel.Proxy);
			}
			_Services.Add(typeof(SVsActivityLog), new ActivityLog().Proxy);
			// The editor: its marker types are those the registrations beside the host list; its Fonts and Colors.
			_FontsAndColors = new FontsAndColors(version);
			_Services.Add(typeof(SVsFontAndColorStorage), _FontsAndColors.Proxy);
			_DTE.TextManager = new TextManager(_Services, Path.GetDirectoryName(typeof(VisualStudioHost).Assembly.Location), _FontsAndColors) { DTE = _DTE };
			_Services.Add(typeof(SVsTextManager), _DTE.TextManager.Proxy);
			_Services.Add(typeof(SVsRunningDocumentTable), new RunningDocumentTable(_DTE).Proxy);
			_Services.Add(typeof(SVsLinkedUndoTransactionManager), new LinkedUndoTransactionManager().Proxy);
			_Services.Add(typeof(SProfferService), new ProfferService(_Services).Proxy);
			// The shell's services are the global ones (ServiceProvider.GlobalProvider).
			Microsoft.VisualStudio.Shell.ServiceProvider.CreateFromSetSite(_Services);
			// Quick Launch came with Visual Studio 2012.
			if (version != "9.0" && version != "10.0")
				_Services.Add(typeof(SVsGlobalSearch), _GlobalSearch.Proxy);
			// The user sets the next statement while debugging (Debug.SetNextStatement, 258 of the standard group).
			((Automation.HostCommands)_DTE.Commands).AddBuiltIn("Debug.SetNextStatement", 258, _Debugger.SetNextStatement);
			// The editor's Undo and Redo (43 and 29 of the standard group) work the active document's undo stack.
			((Automation.HostCommands)_DTE.Commands).AddBuiltIn("Edit.Undo", 43, delegate { if (_DTE.DocumentList.Active != null) _DTE.DocumentList.Active.Buffer.Lines.UndoManager.UndoTo(null); });
			((Automation.HostCommands)_DTE.Commands).AddBuiltIn("Edit.Redo", 29, delegate { if (_DTE.DocumentList.Active != null) _DTE.DocumentList.Active.Buffer.Lines.UndoManager.RedoTo(null); });
			Microsoft.VisualBasic.LanguageService.Start();
		}
		public string Version { get { return _DTE.Version; } }
		public SolutionBuildManager SolutionBuildManager { get { return _SolutionBuildManager; } }
		public Debugger Debugger { get { return _Debugger; } }
		/// <summary>The shell's Fonts and Colors storage, which the Options dialog's page writes.</summary>
		public IVsFontAndColorStorage FontAndColorStorage { get { return (IVsFontAndColorStorage)_FontsAndColors.Proxy; } }
		/// <summary>The Extension Manager; its folder is the user's Extensions folder of the version unless set.</summary>
		public Microsoft.VisualStudio.ExtensionManager.ExtensionManagerService Extensions { get { return _Extensions; } }
		public GlobalSearch GlobalSearch { get { return _GlobalSearch; } }
		/// <summary>A web site of the folder (a web-site project).</summary>
		public WebSite OpenWebSite(string folder) {
			return new WebSite(_DTE, folder);
		}
		public ServiceProvider Services { get { return _Services; } }

		public UIThread UIThread { get { return _UIThread; } }
		public Shell Shell { get { return _Shell; } }
		public MonitorSelection MonitorSelection { get { return _MonitorSelection; } }
		public Toolbox Toolbox { get { return _Toolbox; } }
		public Automation.Dte DTE { get { return _DTE; } }
		/// <summary>The package created last.</summary>
		public IVsPackage Package { get { return _Packages.Count == 0 ? null : _Packages[_Packages.Count - 1]; } }

		/// <summary>
		/// Creates the package class of the assembly that carries the package's GUID, as the shell does from
		/// the package's registration, and sites it. The shell keeps each package it creates.
		/// </summary>
		public int CreatePackage(string assemblyPath, Guid packageGuid) {
			Assembly assembly = Assembly.LoadFrom(assemblyPath);
			foreach (Type type in assembly.GetExportedTypes()) {
				if (type.GUID != packageGuid || !typeof(IVsPackage).IsAssignableFrom(type))
					continue;
				IVsPackage package = (IVsPackage)Activator.CreateInstance(type);
				_Packages.Add(package);
				// The add-in's command table names its Load command (0x105 of its group) Tools.LoadZenmeRix.
				if (packageGuid == Program.PackageGuid)
					((Automation.HostCommands)_DTE.Commands).AddPackageCommand("Tools.LoadZenmeRix", Program.CommandGroup, (int)Program.cmdidLoad, (IOleCommandTarget)package);
				return package.SetSite(_Services);
			}
			throw new TypeLoadException(string.Format("No package {0:B} in {1}", packageGuid, assemblyPath));
		}
		/// <summary>
		/// The shell leaves its zombie state, and what that posts to the UI thread runs.
		/// </summary>
		public void StartupComplete() {
			_Shell.SetProperty((int)__VSSPROPID.VSSPROPID_Zombie, false);
			_UIThread.DoEvents();
			_DTE.HostEvents.DTE.OnStarted();
		}
		public void SetUIContext(Guid context, bool active) {
			uint cookie;
			_MonitorSelection.GetCmdUIContextCookie(ref context, out cookie);
			_MonitorSelection.SetCmdUIContext(cookie, active ? 1 : 0);
			_UIThread.DoEvents();
		}
		/// <summary>
		/// Runs a command of the package: input goes in a VARIANT when given; with readOutput the package fills
		/// an output VARIANT, which comes back as output.
		/// </summary>
		public int Exec(Guid commandGroup, uint commandId, object input, bool readOutput, out object output) {
			IntPtr pvaIn = IntPtr.Zero, pvaOut = IntPtr.Zero;
			output = null;
			try {
				if (input != null) {
					pvaIn = Marshal.AllocCoTaskMem(VariantSize);
					Marshal.GetNativeVariantForObject(input, pvaIn);
				}
				if (readOutput) {
					pvaOut = Marshal.AllocCoTaskMem(VariantSize);
					for (int i = 0; i < VariantSize; i++)
						Marshal.WriteByte(pvaOut, i, 0);
				}
				int hr = ((IOleCommandTarget)Package).Exec(ref commandGroup, commandId, 0, pvaIn, pvaOut);
				if (readOutput)
					output = Marshal.GetObjectForNativeVariant(pvaOut);
				_UIThread.DoEvents();
				return hr;
			}
			finally {
				if (pvaIn != IntPtr.Zero)
					Marshal.FreeCoTaskMem(pvaIn);
				if (pvaOut != IntPtr.Zero)
					Marshal.FreeCoTaskMem(pvaOut);
			}
		}
		/// <summary>
		/// Asks the package for one command's state, as the shell does before it shows the command.
		/// </summary>
		public int QueryStatus(Guid commandGroup, uint commandId, out uint commandFlags) {
			OLECMD[] commands = new OLECMD[] { new OLECMD { cmdID = commandId } };
			int hr = ((IOleCommandTarget)Package).QueryStatus(ref commandGroup, 1, commands, IntPtr.Zero);
			commandFlags = commands[0].cmdf;
			return hr;
		}
		/// <summary>Each package puts its defaults (its toolbox items) back; the first failure, else S_OK.</summary>
		public int ResetDefaults() {
			int result = 0;
			foreach (IVsPackage package in _Packages) {
				int hr = package.ResetDefaults(0);
				if (result == 0)
					result = hr;
			}
			return result;
		}
		/// <summary>Closes the packages, the last created first; the first failure, else S_OK.</summary>
		public int Close() {
			_DTE.HostEvents.DTE.OnShutdown();
			int result = 0;
			for (int i = _Packages.Count - 1; i >= 0; i--) {
				int hr = _Packages[i].Close();
				if (result == 0)
					result = hr;
			}
			_UIThread.DoEvents();
			_DTE.HostMainWindow.Close();
			return result;
		}
	}
}
