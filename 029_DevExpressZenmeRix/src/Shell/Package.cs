/*
 * Hosts the add-in inside Visual Studio as a native package. Visual Studio first calls SetSite,
 * which only creates the updater and subscribes to shell property changes. Real startup waits
 * until the shell reports that it has left its zombie state: OnShellPropertyChange then starts the
 * service layer, fetches DTE, runs the updater check and OnStartupComplete, which registers UI
 * contexts, hooks Connect's load events and may post the actual load. Menu commands arrive through
 * Exec and QueryStatus, UI context changes can trigger auto-loading, and ResetDefaults fills the
 * toolbox. Close tears everything down and sets m_Zombie, after which every IVsPackage and
 * command-target method returns E_UNEXPECTED.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Diagnostics;
using System.Drawing.Design;
using System.IO;
using System.Runtime.InteropServices;
using System.Security.Permissions;
using System.Reflection;
using System.Windows.Forms;

using Microsoft.Win32;
using Microsoft.VisualStudio;
using Microsoft.VisualStudio.OLE.Interop;
using Microsoft.VisualStudio.Shell;
using Microsoft.VisualStudio.Shell.Interop;

using DevExpress.ZenmeRix.Controls.XtraBars;

using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.SolriNex.VSCore;
using DevExpress.ZenmeRix.Common;
using DevExpress.ZenmeRix.Controls.LookAndFeel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Interop;
using DevExpress.ZenmeRix.Loader;
using DevExpress.ZenmeRix.Shell.Updater;
using DevExpress.ZenmeRix.Win32;
using VisualStudioServices = DevExpress.ZenmeRix.Interop.VisualStudioServices;
using Log = DevExpress.ZenmeRix.Diagnostics.Shell.Log;

namespace DevExpress.ZenmeRix.Shell {
	/// <summary>
	/// The Guid attribute gives the package its COM identity. The class implements the package,
	/// installed-product, command-target, selection-event and shell-property-event interfaces, so
	/// Visual Studio calls into it through all five.
	/// </summary>
	[Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79")]
	public sealed class Package : IVsPackage, IVsInstalledProduct, IOleCommandTarget, IVsSelectionEvents, IVsShellPropertyEvents {
		/// <summary>
		/// Three-valued result of InCommandLineMode, so that a failed query can be told apart from
		/// a plain "no". LoadOnStartUpIfNeeded treats Failure the same as True and does not load.
		/// </summary>
		enum CommandLineModeResult {
			True,
			False,
			Failure
		}

		private const string STR_ZenmeRix = "ZenmeRix";
		/// <summary>
		/// Toolbox category names are built from STR_ZenmeRix, so this one reads "ZenmeRix:
		/// Extensions &amp; Providers". The STR_DevExpress... constants that follow are simple
		/// assembly names, which GetZenmeRixType expands into full names.
		/// </summary>
		private const string STR_ZenmeRixExtensionsProviders = STR_ZenmeRix + ": Extensions & Providers";
		private const string STR_ZenmeRixControlsWinLib = STR_ZenmeRix + ": Controls - DX WinLib";
		private const string STR_ZenmeRixControlsWin = STR_ZenmeRix + ": Controls - DX Win";
		private const string STR_DevExpressSolriNexCore = "DevExpress.SolriNex.Core";
		private const string STR_DevExpressSolriNexPlugInCore = "DevExpress.SolriNex.PlugInCore";
		private const string STR_DevExpressSolriNexUserControls = "DevExpress.SolriNex.UserControls";
		private const string STR_DevExpressSolriNexExtensions = "DevExpress.SolriNex.Extensions";

		#region Private fields...
		/// <summary>
		/// The raw OLE service provider is kept because OnShellPropertyChange passes it to
		/// VisualStudioServices.Start. _ServiceProvider wraps the same object for the managed
		/// GetService calls.
		/// </summary>
		private Microsoft.VisualStudio.OLE.Interop.IServiceProvider _pSP;
		private Microsoft.VisualStudio.Shell.ServiceProvider _ServiceProvider;
		private EnvDTE.DTE _ApplicationObject;
		/// <summary>
		/// Set only by Close. Once it is true, the IVsPackage and IOleCommandTarget methods refuse
		/// further work.
		/// </summary>
		private bool m_Zombie;

		/// <summary>
		/// Returned by AdviseSelectionEvents in OnShellPropertyChange and handed back to
		/// UnadviseSelectionEvents in Close.
		/// </summary>
		private uint m_SelectionEventsCookie;
		private uint _ShellPropertyChangesEventCookie;

		/// <summary>
		/// Each UI context cookie is paired with a Has flag. The flag records whether
		/// GetCmdUIContextCookie succeeded, and SetLoadedContext and SetUnloadedContext do nothing
		/// while it is false.
		/// </summary>
		private uint m_LoadedContextCookie;
		private bool m_HasLoadedContext;
		private uint m_UnloadedContextCookie;
		private bool m_HasUnloadedContext;

		private DefaultLookAndFeel m_LookAndFeel;
		private DefaultBarAndDockingController m_BarAndDockingController;

		private ExternalUpdater _Updater;

		/// <summary>
		/// Holds boxed uint cookies for the auto-load contexts. OnCmdUIContextChanged looks up
		/// incoming cookies with Contains, which compares boxed uint values by value.
		/// </summary>
		private System.Collections.ArrayList m_AutoLoadContextCookies = new System.Collections.ArrayList();
		#endregion

		/// <summary>
		/// Default constructor of the package.
		/// Inside this method you can place any initialization code that does not require 
		/// any Visual Studio service because at this point the package object is created but 
		/// not sited yet inside Visual Studio environment. The place to do all the other 
		/// initialization is the Initialize method.
		/// </summary>
		public Package() {
			AssemblyManager.RegisterAssembly(Assembly.GetExecutingAssembly());
		}
		private EnvDTE.DTE ApplicationObject {
			get { return _ApplicationObject; }
		}

		#region Events...

		/// <summary>
		/// The four Connect handlers keep two UI contexts in step with the load cycle. Loading
		/// clears Unloaded, Loaded sets Loaded, Unloading clears Loaded and Unloaded sets Unloaded.
		/// Between Loading and Loaded, and between Unloading and Unloaded, neither context is
		/// active.
		/// </summary>
		private void Connect_Loading(LoadingEventArgs ea) {
			SetUnloadedContext(false);
		}
		private void Connect_Loaded(LoadedEventArgs ea) {
			SetLoadedContext(true);
		}
		private void Connect_Unloading(UnloadingEventArgs ea) {
			SetLoadedContext(false);
		}
		private void Connect_Unloaded(UnloadedEventArgs ea) {
			SetUnloadedContext(true);
		}
		#endregion
		/// <summary>
		/// Returns default(T) both before SetSite and after Close, when the provider is null, and
		/// also when the service is not offered. A service object of the wrong type makes the cast
		/// throw InvalidCastException.
		/// </summary>
		private T GetService<T>(Type type) {
			if (_ServiceProvider == null)
				return default(T);
			object obj = _ServiceProvider.GetService(type);
			if (obj == null)
				return default(T);
			return (T)obj;
		}

		/// <summary>
		/// Failure covers two cases: the shell service cannot be obtained, or GetProperty returns a
		/// failing HRESULT. Only a successful query yields True or False.
		/// </summary>
		private CommandLineModeResult InCommandLineMode() {
			object obj = VisualStudioServices.Query<SVsShell, IVsShell>();
			if (obj == null)
				return CommandLineModeResult.Failure;
			IVsShell shell = (IVsShell)obj;
			object result;
			if (HResult.Failed(shell.GetProperty((int)__VSSPROPID.VSSPROPID_IsInCommandLineMode, out result)))
				return CommandLineModeResult.Failure;
			if (!(bool)result)
				return CommandLineModeResult.False;
			return CommandLineModeResult.True;
		}

		private void SetLoadedContext(bool active) {
			if (!m_HasLoadedContext)
				return;
			// The context is switched by passing 1 for active and 0 for inactive. A failing
			// HRESULT is logged as a warning with a stack trace and not thrown, so the caller's
			// load events carry on.
			int hr = VisualStudioServices.VsShellMonitorSelection.SetCmdUIContext(m_LoadedContextCookie, active ? 1 : 0);
			if (HResult.Failed(hr)) {
				LogBase<Log>.SendWarningWithStackTrace(
					"Bad HRESULT (0x{0:x8} returned from IVsMonitorSelection.SetCmdUIContext() for UICONTEXT_ZenmeRixLoaded with value of {1}.",
					hr, active);
			}
		}
		private void SetUnloadedContext(bool active) {
			if (!m_HasUnloadedContext)
				return;

			int hr = VisualStudioServices.VsShellMonitorSelection.SetCmdUIContext(m_UnloadedContextCookie, active ? 1 : 0);
			if (HResult.Failed(hr)) {
				LogBase<Log>.SendWarningWithStackTrace(
					"Bad HRESULT (0x{0:x8} returned from IVsMonitorSelection.SetCmdUIContext() for UICONTEXT_ZenmeRixUnloaded with value of {1}.",
					hr, active);
			}
		}
		/// <summary>
		/// Builds "major.minor" from the product version of the host process's main module. For
		/// example, ProductMajorPart 16 and ProductMinorPart 0 give "16.0". It returns an empty
		/// string if any step yields null.
		/// </summary>
		private string GetVersion() {
			Process p = Process.GetCurrentProcess();
			if (p == null)
				return string.Empty;
			ProcessModule pmodule = p.MainModule;
			if (pmodule == null)
				return string.Empty;
			FileVersionInfo version = pmodule.FileVersionInfo;
			if (version == null)
				return string.Empty;
			return string.Concat(version.ProductMajorPart, ".", version.ProductMinorPart);
		}

		/// <summary>
		/// Returns null for a null parent or an empty path. A registry read permission is demanded
		/// first, and any exception from the demand or from OpenSubKey also turns into null.
		/// </summary>
		private RegistryKey OpenKey(RegistryKey parentKey, string path) {
			if (parentKey == null)
				return null;
			if (path == null || path.Length == 0)
				return null;
			try {
				new RegistryPermission(RegistryPermissionAccess.Read, Path.Combine(parentKey.Name, path)).Demand();
				return parentKey.OpenSubKey(path);
			}
			catch {
				return null;
			}
		}
		private bool IsAutoLoadDisabled() {
			return ZenmeRixPaths.GetInstance().IsFullProductsInstalled();
		}
		/// <summary>
		/// Each entry must be a GUID string, since the Guid constructor throws on anything else.
		/// GUIDs whose cookie lookup fails are skipped. Nothing is collected when
		/// IsAutoLoadDisabled reports the full products as installed.
		/// </summary>
		private void LoadAutoLoadContexts() {
			if (IsAutoLoadDisabled()) // Do not enable auto-loading with full versions
				return;
			string[] paths = ZenmeRixPaths.GetInstance().GetAutoLoadContexts();
			if (paths == null || paths.Length == 0)
				return; // no cookies to load	
			for (int i = 0; i < paths.Length; i++) {
				Guid guid = new Guid(paths[i]);
				uint cookie;
				if (HResult.Succeeded(VisualStudioServices.VsShellMonitorSelection.GetCmdUIContextCookie(ref guid, out cookie))) {
					m_AutoLoadContextCookies.Add(cookie);
				}
			}
		}
		/// <summary>
		/// Borrows the version, culture and public key token of the executing assembly and swaps in
		/// another simple name. For example, typeName "A.B" with assemblyName "X" becomes "A.B, X,
		/// Version=..., Culture=..., PublicKeyToken=...". Because throwOnError is true, a type that
		/// cannot be resolved throws here rather than returning null.
		/// </summary>
		private Type GetZenmeRixType(string typeName, string assemblyName) {
			AssemblyName assemblyNameInfo = Assembly.GetExecutingAssembly().GetName();
			AssemblyName assemblyNameExpanded = new AssemblyName();
			if (assemblyNameInfo.Version != null)
				assemblyNameExpanded.Version = (Version)assemblyNameInfo.Version.Clone();
			if (assemblyNameInfo.CultureInfo != null)
				assemblyNameExpanded.CultureInfo = (System.Globalization.CultureInfo)assemblyNameInfo.CultureInfo.Clone();
			assemblyNameExpanded.SetPublicKeyToken(assemblyNameInfo.GetPublicKeyToken());
			assemblyNameExpanded.Name = assemblyName;
			return Type.GetType(string.Format("{0}, {1}", typeName, assemblyNameExpanded), true);
		}
		private ToolboxItem GetZenmeRixToolboxItem(string typeName, string assemblyName) {
			return new ToolboxItem(GetZenmeRixType(typeName, assemblyName));
		}

		/// <summary>
		/// Every item gets an Allow filter on "ZenmeRix", so designers that do not accept that
		/// filter string do not show it.
		/// </summary>
		private System.ComponentModel.ToolboxItemFilterAttribute GetDefaultFilter() {
			return new ToolboxItemFilterAttribute(STR_ZenmeRix, ToolboxItemFilterType.Allow);
		}


		private void AddToolboxItem(IToolboxService toolboxService, string category, string typeName, string assemblyName) {
			AddToolboxItem(toolboxService, category, typeName, assemblyName, GetDefaultFilter());
		}
		/// <summary>
		/// Resolution errors from GetZenmeRixType and errors from the toolbox service are both
		/// swallowed. A single bad item is skipped and the rest of the list still gets added.
		/// </summary>
		private void AddToolboxItem(IToolboxService toolboxService, string category, string typeName, string assemblyName, params ToolboxItemFilterAttribute[] filters) {
			try {
				ToolboxItem item = GetZenmeRixToolboxItem(typeName, assemblyName);
				item.Filter = filters;
				toolboxService.AddToolboxItem(item, category);
			}
			catch (Exception) {
				// do nothing -- the toolbox item may already be installed on the machine, etc.
			}
		}

		/// <summary>
		/// Returns E_FAIL only when the toolbox service is missing. Individual items that fail are
		/// dropped silently inside AddToolboxItem, so S_OK does not mean that every item was added.
		/// </summary>
		private int LoadToolboxItems() {
			object obj = VisualStudioServices.Query<IToolboxService, IToolboxService>();
			if (obj == null)
				return HResult.E_FAIL;
			IToolboxService toolboxService = (IToolboxService)obj;
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.CodeMetricProvider", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.ContextProvider", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.DuplicateLineExtension", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.IntellassistExtension", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.LanguageExtension", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.SelectionInversionExtension", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.SmartPasteExtension", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.StringProvider", STR_DevExpressSolriNexExtensions);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Extensions.TutorialContentProvider", STR_DevExpressSolriNexExtensions);

			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Core.CodeProvider", STR_DevExpressSolriNexCore);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Core.IssueProvider", STR_DevExpressSolriNexCore);
			AddToolboxItem(toolboxService, STR_ZenmeRixExtensionsProviders, "DevExpress.SolriNex.Core.SearchProvider", STR_DevExpressSolriNexCore);

			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.Core.Action", STR_DevExpressSolriNexCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.PlugInCore.ActionHint", STR_DevExpressSolriNexPlugInCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.PlugInCore.AnimatedArrow", STR_DevExpressSolriNexPlugInCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.PlugInCore.AnimationFrame", STR_DevExpressSolriNexPlugInCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.PlugInCore.BlockHighlighter", STR_DevExpressSolriNexPlugInCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.Core.BigFeedback", STR_DevExpressSolriNexCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.UserControls.CodeView", STR_DevExpressSolriNexUserControls);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.UserControls.ContextPicker", STR_DevExpressSolriNexUserControls);
			// This item also carries a Prevent filter on "ZenmeRixEvents" in addition to the default
			// ZenmeRix Allow filter.
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.ZenmeRix.PlugInCore.ZenmeRixEvents", STR_DevExpressSolriNexPlugInCore, GetDefaultFilter(), new System.ComponentModel.ToolboxItemFilterAttribute("ZenmeRixEvents", System.ComponentModel.ToolboxItemFilterType.Prevent));
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.PlugInCore.LocatorBeacon", STR_DevExpressSolriNexPlugInCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.Core.ShortcutsHint", STR_DevExpressSolriNexCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.PlugInCore.SourceRangeHighlight", STR_DevExpressSolriNexPlugInCore);
			AddToolboxItem(toolboxService, STR_ZenmeRix, "DevExpress.SolriNex.Core.TextCommand", STR_DevExpressSolriNexCore);
			return HResult.S_OK;
		}

		/// <summary>
		/// Scans the install folder for files matching DevExpress.ZenmeRix.Controls*.dll. It
		/// returns quietly when the path is empty or the folder does not exist.
		/// </summary>
		private void AddControlsToToolbox(IToolboxService toolboxService) {
			string path = ZenmeRixPaths.GetInstance().GetInstallPath(STR_ZenmeRix);
			if (string.IsNullOrEmpty(path))
				return;
			DirectoryInfo di = new DirectoryInfo(path);
			if (!di.Exists)
				return;
			FileInfo[] files = di.GetFiles("DevExpress.ZenmeRix.Controls*.dll");
			foreach (FileInfo file in files)
				AddControlsToToolboxFromFile(toolboxService, file.FullName);
		}

		/// <summary>
		/// A type counts as a toolbox item unless one of its ToolboxItemAttribute instances,
		/// inherited ones included, has a null ToolboxItemType, which is what ToolboxItem(false)
		/// produces. A type with no such attribute at all passes.
		/// </summary>
		private bool IsToolboxItem(Type type) {
			if (type == null)
				return false;
			foreach (object obj in type.GetCustomAttributes(true)) {
				ToolboxItemAttribute attr = obj as ToolboxItemAttribute;
				if (attr == null)
					continue;
				if (attr.ToolboxItemType == null)
					return false;
			}
			return true;
		}
		/// <summary>
		/// Only public, concrete classes deriving from Control are offered, and each goes into the
		/// "Controls - DX Win" category. Any exception, for example from GetTypes on a partly
		/// loadable assembly, abandons the rest of that file without affecting other files.
		/// </summary>
		private void AddControlsToToolboxFromFile(IToolboxService toolboxService, string file) {
			try {
				Type controlType = typeof(System.Windows.Forms.Control);
				Type componentType = typeof(System.ComponentModel.Component);
				Assembly assembly = Assembly.LoadFrom(file);
				foreach (Type type in assembly.GetTypes()) {
					if (!controlType.IsAssignableFrom(type))
						continue;
					if (!componentType.IsAssignableFrom(type))
						continue;
					if (!type.IsPublic)
						continue;
					if (!(type.IsClass && !type.IsAbstract))
						continue;
					if (!IsToolboxItem(type))
						continue;
					AddToolboxItem(toolboxService, STR_ZenmeRixControlsWin, type.FullName, assembly.GetName().Name);
				}
			}
			catch {
			}
		}

		/// <summary>
		/// When an updater is installed, OnStartupComplete is passed along as its callback, so
		/// startup continues only through the updater. Otherwise startup runs at once.
		/// </summary>
		private void CheckInstallUpdatesAndRun() {
			if (_Updater != null && _Updater.IsInstalled) {
				_Updater.CheckPrepareAndInstallUpdates(OnStartupComplete);
			}
			else {
				OnStartupComplete();
			}
		}

		private void OnStartupComplete() {
			// Manager is initialized before anything else here, ahead of the context registration,
			// the event hooks and the possible load below.
			Manager.Initialize(ApplicationObject); // The "Manager" initializes DTE to provide an access through  the SolriNex functionality
			Manager.InitializeZenmeRixPaths();

			Guid loadedGuid = Constants.ZenmeRixLoadedContext;
			m_HasLoadedContext = HResult.Succeeded(VisualStudioServices.VsShellMonitorSelection.GetCmdUIContextCookie(ref loadedGuid, out m_LoadedContextCookie));

			Guid unloadedGuid = Constants.ZenmeRixUnloadedContext;
			m_HasUnloadedContext = HResult.Succeeded(VisualStudioServices.VsShellMonitorSelection.GetCmdUIContextCookie(ref unloadedGuid, out m_UnloadedContextCookie));
			// Both cookies are looked up before this point. The calls leave the Unloaded context
			// active, which matches the state before any load.
			SetUnloadedContext(false);
			SetUnloadedContext(true);

			// These handlers are subscribed after both cookies exist, so the first Connect event
			// can already switch the contexts.
			Connect.Loading += new LoadingEventHandler(Connect_Loading);
			Connect.Loaded += new LoadedEventHandler(Connect_Loaded);
			Connect.Unloading += new UnloadingEventHandler(Connect_Unloading);
			Connect.Unloaded += new UnloadedEventHandler(Connect_Unloaded);
			LoadAutoLoadContexts();

			// The look-and-feel, bar controller and tooltip defaults are set before
			// LoadOnStartUpIfNeeded, so they are in place before any load is posted.
			m_LookAndFeel = new DefaultLookAndFeel();
			m_LookAndFeel.LookAndFeel.SetWindowsXPStyle();

			m_BarAndDockingController = new DefaultBarAndDockingController();
			m_BarAndDockingController.Controller.LookAndFeel.UseDefaultLookAndFeel = false;
			m_BarAndDockingController.Controller.PaintStyleName = "OfficeXP";

			ToolTipController.DefaultController.ToolTipType = ToolTipType.Standard;
			LoadOnStartUpIfNeeded();
		}

		/// <summary>
		/// Posting to the current synchronization context defers the load until the message loop
		/// runs it, instead of loading inside the startup call chain. The static delegate is
		/// created once and reused by later calls.
		/// </summary>
		private void LoadZenmeRixOnPost() {
			// We cannot use Dispatcher.BeginInvoke - because it will cause CR cache invalidation
			System.Threading.SynchronizationContext synchronizationContext = System.Threading.SynchronizationContext.Current; 
			if (SharedLoadZenmeRixOnPost == null)
				SharedLoadZenmeRixOnPost = SharedLoadZenmeRixOnPostCore;
			synchronizationContext.Post(SharedLoadZenmeRixOnPost, null);
		}
		private void LoadZenmeRix(SolriNexStateCause cause) {
			ZenmeRixLoader.Load(cause);
		}
		private void LoadZenmeRixOnAutoLoadContext() {
			ZenmeRixLoader.AutoLoad();
		}
		private void UnLoadZenmeRix() {
			ZenmeRixLoader.Unload();
		}
		private void LoadOnStartUpIfNeeded() {
			// Loading happens only in normal IDE mode. Command-line mode or a failed query skips it.
			if (InCommandLineMode() == CommandLineModeResult.False && !ZenmeRixPaths.GetInstance().LoadManually) {
				LoadZenmeRixOnPost();
			}
		}

		#region Implementation of IVsPackage

		// For a description of this function, see IVsPackage.SetSite
		// This function is called first during CreatePackage.
		// The object passed in can be queried for other services. This is the 
		// first time that Managed Package Framework services are available.
		// If a managed Package wants to add additional services, it simply 
		// overrides this method. The services added in this way are available
		// to other packages as well.
		int IVsPackage.SetSite(Microsoft.VisualStudio.OLE.Interop.IServiceProvider pSP) {
			// A null site is rejected first. After Close, m_Zombie makes a second SetSite fail.
			if (pSP == null) {
				return HResult.E_INVALIDARG;
			}

			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}

			// The updater is created here so that CheckInstallUpdatesAndRun and Exec can see it
			// once the shell is ready.
			_Updater = new ExternalUpdater();

			_pSP = pSP;
			_ServiceProvider = new ServiceProvider(pSP);
			IVsShell vsShell = GetService<IVsShell>(typeof(SVsShell)); // Get service needs SVsShell to find IVSShell
			// Subscribing to shell property changes is what later delivers the zombie-state change
			// to OnShellPropertyChange, where the rest of startup happens. The cookie is kept so
			// that subscription can be removed there.
			if (vsShell != null)
				vsShell.AdviseShellPropertyChanges(this, out _ShellPropertyChangesEventCookie);

			return HResult.S_OK;
		}

		// For a description of this function, see IVsPackage.ResetDefaults
		int IVsPackage.ResetDefaults(uint grfFlags) {
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}
			// Resetting defaults is the point where the fixed list of toolbox items is installed.
			return LoadToolboxItems();
		}

		// For a description of this function, see IVsPackage.CreateTool
		int IVsPackage.CreateTool(ref Guid rguidPersistenceSlot) {
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}
			return HResult.E_NOTIMPL;
		}

		// For a description of this function, see IVsPackage.Close
		int IVsPackage.Close() {
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}
			// Removing newly built delegates works because delegate equality compares the target
			// and the method, so these remove the handlers added in OnStartupComplete.
			Connect.Loading -= new LoadingEventHandler(Connect_Loading);
			Connect.Loaded -= new LoadedEventHandler(Connect_Loaded);
			Connect.Unloading -= new UnloadingEventHandler(Connect_Unloading);
			Connect.Unloaded -= new UnloadedEventHandler(Connect_Unloaded);
			VisualStudioServices.VsShellMonitorSelection.UnadviseSelectionEvents(m_SelectionEventsCookie);
			m_BarAndDockingController = null;
			m_LookAndFeel = null;
			// The flag is set before unloading, so calls that arrive during the teardown below
			// already get E_UNEXPECTED.
			m_Zombie = true;
			// Unload and Manager.ShutDown run before VisualStudioServices.Stop. The service
			// provider and DTE references are cleared last, which makes GetService return default
			// from then on.
			UnLoadZenmeRix();
			Manager.ShutDown();
			VisualStudioServices.Stop();
			_ServiceProvider = null;
			_ApplicationObject = null;
			_ShellPropertyChangesEventCookie = 0;
			return HResult.S_OK;
		}

		// For a description of this function, see IVsPackage.GetAutomationObject
		int IVsPackage.GetAutomationObject(string pszPropName, out object ppDisp) {
			ppDisp = null;
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}
			return HResult.E_NOTIMPL;
		}

		// For a description of this function, see IVsPackage.GetPropertyPage
		// This will be called in response to ToolsOptions dialog
		int IVsPackage.GetPropertyPage(ref Guid rguidPage, VSPROPSHEETPAGE[] ppage) {
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}
			return HResult.E_NOTIMPL;
		}

		// For a description of this function, see IVsPackage.QueryClose
		int IVsPackage.QueryClose(out int pfCanClose) {
			// Closing is always allowed. The out value is assigned before the zombie check so that
			// it is set on both return paths.
			pfCanClose = 1;
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}
			return HResult.S_OK;
		}
		#endregion

		#region Implementation of IVsInstalledProduct
		int IVsInstalledProduct.IdBmpSplash(out uint pIdBmp) {
			pIdBmp = 101;
			return HResult.S_OK;
		}
		int IVsInstalledProduct.IdIcoLogoForAboutbox(out uint pIdIco) {
			pIdIco = 102;
			return HResult.S_OK;
		}
		int IVsInstalledProduct.ProductID(out string pbstrPID) {
			pbstrPID = Assembly.GetExecutingAssembly().GetName().Version.ToString(2);
			return HResult.S_OK;
		}
		int IVsInstalledProduct.OfficialName(out string pbstrName) {
			pbstrName = "ZenmeRix for Visual Studio";
			return HResult.S_OK;
		}
		int IVsInstalledProduct.ProductDetails(out string pbstrProductDetails) {
			pbstrProductDetails = "ZenmeRix for Visual Studio";
			return HResult.S_OK;
		}
		#endregion

		#region Implementation of IOleCommandTarget
		// This function is called when the user clicks a menu item that the 
		// VsPackage has put in.
		int IOleCommandTarget.Exec(ref Guid pguidCmdGroup, uint nCmdID, uint nCmdexecopt, IntPtr pvaIn, IntPtr pvaOut) {
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}

			// LoadZenmeRix and AutoLoad both load with a User cause. They are ignored while an
			// update is in progress. The later checks do not return early, so they still run, but
			// they cannot match the same command ID.
			if ((nCmdID == (uint)Constants.CommandId.LoadZenmeRix || nCmdID == (uint)Constants.CommandId.AutoLoad) &&
				pguidCmdGroup == Constants.CommandGroup) {
				// While an update is in progress the command returns S_OK without loading, so the
				// caller sees success even though nothing happened.
				if (_Updater != null && _Updater.IsInProgress)
					return HResult.S_OK;
				LoadZenmeRix(SolriNexStateCause.User);
			}
			// The scheme list is marshaled as a string array into the output VARIANT, and only
			// when the caller provided one.
			if (nCmdID == (uint)Constants.CommandId.GetSchemeNames && pguidCmdGroup == Constants.CommandGroup) {
				List<string> schemes = SchemesHelper.GetSchemesList();
				string[] SchemeNAmes = schemes.ToArray();
				if (pvaOut != IntPtr.Zero) {
					Marshal.GetNativeVariantForObject(SchemeNAmes, pvaOut);
				}
			}
			// The same command both reads and writes. A caller with an output pointer gets the
			// current scheme name, with "Default" used when none is set. A caller without one but
			// with an input VARIANT switches to the given scheme, and the options are then
			// reloaded.
			if (nCmdID == (uint)Constants.CommandId.SchemaName && pguidCmdGroup == Constants.CommandGroup) {
				if (pvaOut != IntPtr.Zero) {
					string optionScheme = ZenmeRixPaths.GetInstance().OptionsSchemeName;
					if (string.IsNullOrEmpty(optionScheme)) {
						optionScheme = "Default";
					}
					Marshal.GetNativeVariantForObject(optionScheme, pvaOut);
				}
				else {
					object currentValue = null;
					if (pvaIn != IntPtr.Zero) {
						// Get the current value from the VARIANTARG format as an object
						currentValue = Marshal.GetObjectForNativeVariant(pvaIn);
						string name = currentValue as string;
						SchemesHelper.SwitchScheme(name);
						ReloadOptions();
					}
				}
			}
			return HResult.S_OK;
		}

		/// <summary>
		/// The wait cursor is restored in the finally block, so it resets even if ReloadAll throws.
		/// </summary>
		private void ReloadOptions() {
			Cursor prev = Cursor.Current;
			try {
				Cursor.Current = Cursors.WaitCursor;
				DevExpress.SolriNex.Core.SolriNex.Options.ReloadAll();
			}
			finally {
				Cursor.Current = prev;
			}
		}

		int IOleCommandTarget.QueryStatus(ref Guid pguidCmdGroup, uint cCmds, OLECMD[] prgCmds, IntPtr pCmdText) {
			if (m_Zombie) {
				return HResult.E_UNEXPECTED;
			}
			else {
				// Only a single-command query for SchemaName is answered. The command is enabled
				// while the Loaded context is active and made invisible otherwise. Queries for any
				// other command return S_OK and leave cmdf unchanged.
				if (cCmds == 1 && prgCmds[0].cmdID == (uint)Constants.CommandId.SchemaName && pguidCmdGroup == Constants.CommandGroup) {
					int active;
					if (m_HasLoadedContext && HResult.Succeeded(VisualStudioServices.VsShellMonitorSelection.IsCmdUIContextActive(m_LoadedContextCookie, out active)) && active == 1) {
						prgCmds[0].cmdf = (uint)(OLECMDF.OLECMDF_SUPPORTED | OLECMDF.OLECMDF_ENABLED);
						return HResult.S_OK;
					}
					prgCmds[0].cmdf = (uint)(OLECMDF.OLECMDF_SUPPORTED | OLECMDF.OLECMDF_INVISIBLE);
					return HResult.S_OK;
				}
				return HResult.S_OK;
			}
		}
		#endregion

		#region Implementation of IVsSelectionEvents

		int IVsSelectionEvents.OnSelectionChanged(IVsHierarchy pHierOld, uint itemidOld, IVsMultiItemSelect pMISOld, ISelectionContainer pSCOld, IVsHierarchy pHierNew, uint itemidNew, IVsMultiItemSelect pMISNew, ISelectionContainer pSCNew) {
			return HResult.S_OK;
		}
		int IVsSelectionEvents.OnCmdUIContextChanged(uint dwCmdUICookie, int fActive) {
			// Auto-loading needs all four conditions: the core reports it is unloaded, the context
			// was just activated, its cookie is one gathered by LoadAutoLoadContexts, and manual
			// loading is off.
			if (DevExpress.SolriNex.Core.SolriNex.IsUnloaded && fActive == 1 &&
				m_AutoLoadContextCookies.Contains(dwCmdUICookie) &&
				!ZenmeRixPaths.GetInstance().LoadManually) {
				LogBase<Log>.SendMsg(ImageTypeClass.Success, "Auto-load context activated. Loading ZenmeRix...");
				LoadZenmeRixOnAutoLoadContext();
			}
			// Once the core is loaded, every context activation is forwarded to
			// VsProjectUIContextCheck, whether or not it is an auto-load context.
			if (DevExpress.SolriNex.Core.SolriNex.IsLoaded && fActive == 1) {
				VsProjectUIContextCheck.OnCmdUIContextChanged(dwCmdUICookie);
			}
			return HResult.S_OK;
		}

		int IVsSelectionEvents.OnElementValueChanged(uint elementid, object varValueOld, object varValueNew) {
			return HResult.S_OK;
		}

		#endregion

		#region Implementation of IVsShellPropertyEvents

		int IVsShellPropertyEvents.OnShellPropertyChange(int propid, object var) {
			// Reacts only when the shell's zombie property turns false. From that point on,
			// services, selection events and DTE can be used.
			if ((int)__VSSPROPID.VSSPROPID_Zombie == propid
				&& !((bool)var)) {
				VisualStudioServices.Start(_pSP);
				VisualStudioServices.VsShellMonitorSelection.AdviseSelectionEvents(this, out m_SelectionEventsCookie);
				// Service of EnvDTE is labeled SDTE in IDL
				_ApplicationObject = GetService<EnvDTE.DTE>(typeof(SDTE));
				// The shell-property subscription is removed here, so this block runs at most once
				// for the subscription made in SetSite.
				IVsShell vsShell = GetService<IVsShell>(typeof(SVsShell));
				if (vsShell != null)
					vsShell.UnadviseShellPropertyChanges(_ShellPropertyChangesEventCookie);
				_ShellPropertyChangesEventCookie = 0;
				CheckInstallUpdatesAndRun();
			}
			return HResult.S_OK;
		}

		#endregion
		/// <summary>
		/// Static and created lazily by LoadZenmeRixOnPost. It calls the parameterless
		/// ZenmeRixLoader.Load, unlike LoadZenmeRix, which passes a cause.
		/// </summary>
		private static System.Threading.SendOrPostCallback SharedLoadZenmeRixOnPost;
		private static void SharedLoadZenmeRixOnPostCore(object state) {
			ZenmeRixLoader.Load();
		}
	}
}
