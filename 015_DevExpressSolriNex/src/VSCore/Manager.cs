/*
 * Static hub that holds the Visual Studio automation object (DTE) and creates host-specific
 * service managers on demand. Most managers are loaded by reflection from a companion assembly,
 * with a type and assembly name chosen from the host version string. Initialize must run first: it
 * stores the DTE, builds the solution manager, and moves a shared state from Uninitialized through
 * Initializing to Initialized. Most properties throw unless that state is Initialized, then create
 * their manager on first read under a per-manager lock and cache it. Load failures are logged,
 * shown in a warning dialog and turned into null, which some factories replace with a built-in
 * default. ShutDown releases a subset of managers and the DTE and returns the state to
 * Uninitialized.
 */
using System;
using System.Diagnostics;
using System.ComponentModel;
using System.Windows.Forms;
using EnvDTE;
using VSLangProj;
using Microsoft.VisualStudio.TextManager.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using System.Reflection;
using System.Globalization;
using Microsoft.Build.BuildEngine;
using Microsoft.Build.Framework;

using DevExpress.SolriNex.Common;
using DevExpress.Common.Utils;
using DevExpress.SolriNex.Menus;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.Solution;
using DevExpress.ZenmeRix.Projects;

namespace DevExpress.SolriNex.VSCore {
    public sealed class Manager {
        /// <summary>
        /// Lifecycle of the static manager. Initialize moves Uninitialized to Initializing, then to
        /// Initialized, or back to Uninitialized on failure. ShutDown moves to ShuttingDown, then
        /// to Uninitialized, or back to Initialized if a disposal step throws.
        /// </summary>
        private enum ManagerState {
            Uninitialized,
            Initializing,
            Initialized,
            ShuttingDown
        }
        static ManagerState g_State = ManagerState.Uninitialized;
        // object for synching access to the g_State member
        static object g_StateLocker = new object();
        /// <summary>
        /// Set by Initialize and cleared by ShutDown. Read through ApplicationObject, which throws
        /// ObjectDisposedException while it is null. Several factories also read the field directly
        /// to pass it to Initialize calls.
        /// </summary>
        static EnvDTE.DTE g_ApplicationObject;
        static object g_ApplicationObjectLocker = new object();
        /// <summary>
        /// Each lazily created manager is paired with its own lock object, so creating one manager
        /// never blocks readers of another. A null field means "not yet created" (or released), so
        /// the next property read tries to create it again.
        /// </summary>
        static volatile MenuManager g_MenuManager;
        static object g_MenuManagerLocker = new object();
        static volatile ZenmeRix.Projects.ProjectManager g_ProjectManager;
        static object g_ProjectManagerLocker = new object();
        static volatile ZenmeRix.Solution.SolutionManager g_SolutionManager;
        static object g_SolutionManagerLocker = new object();
        static volatile ZenmeRix.VCProjectInfo.VCProjectManager g_VCProjectManager;
        static object g_VCProjectManagerLocker = new object();
        static volatile ZenmeRix.WebProjectInfo.WebProjectManager g_WebProjectManager;
        static object g_WebProjectManagerLocker = new object();
        static volatile ZenmeRix.TextViews.TextViewManager g_TextViewManager;
        static object g_TextViewManagerLocker = new object();
        static object g_VSExtensionsManagerLocker = new object();
        static volatile IBuildEngine g_BuildEngine;
        static object g_BuildEngineLocker = new object();
        static volatile SolriNex.Debugger.InternalDebuggerManager g_DebuggerManager;
        static object g_DebuggerManagerLocker = new object();

        /// <summary>
        /// Created on first read of VSExtensionsManager and never cleared by ShutDown.
        /// </summary>
        static VSExtensionsManager g_VSExtensionsManager;

        private Manager() {
        }

        /// <summary>
        /// Throws InvalidOperationException naming the expected and actual state. The property
        /// getters use it as their gate before touching any manager.
        /// </summary>
        static private void VerifyState(ManagerState state) {
            lock (g_StateLocker) {
                if(g_State != state)
                    throw new InvalidOperationException(String.Format("The VSCore manager is in an invalid state. Expected '{0}' but it was '{1}'.", state, g_State));
            }
        }
        /// <summary>
        /// Builds a versioned assembly identity and type name for a base type name. The assembly
        /// name is the executing assembly's name plus a suffix; version, culture and public key are
        /// copied so the companion assembly must be signed with the same key and share the version.
        /// For example, with host Version "9.0" and base
        /// "DevExpress.ZenmeRix.Projects.ProjectManager", typeName becomes
        /// "DevExpress.ZenmeRix.Projects.ProjectManager90", and the assembly name gets "90"
        /// appended. Reads ApplicationObject, so it throws ObjectDisposedException after shutdown.
        /// </summary>
        static private void GetVersionedAssemblyAndTypeNames(string typeBaseName, out AssemblyName assemblyName, out string typeName) {
            AssemblyName currAssemblyName = Assembly.GetExecutingAssembly().GetName();
            assemblyName = new AssemblyName();
            assemblyName.Name = currAssemblyName.Name;
            assemblyName.Version = currAssemblyName.Version;
            assemblyName.CultureInfo = currAssemblyName.CultureInfo;
            assemblyName.SetPublicKey(currAssemblyName.GetPublicKey());
            // The comparison is against the exact DTE.Version string, so a string not listed here,
            // such as "12.0", falls into the default branch.
            switch(ApplicationObject.Version) {
                case "7.00": // v7.0
                  assemblyName.Name = assemblyName.Name + "70";
                  typeName = typeBaseName + "70";
                  break;
                case "7.10": // v7.1
                  assemblyName.Name = assemblyName.Name + "71";
                  typeName = typeBaseName + "71";
                  break;
                case "9.0": // v9.0
                  assemblyName.Name = assemblyName.Name + "90";
                  typeName = typeBaseName + "90";
                  break;
                case "10.0": // v10.0
                  assemblyName.Name = assemblyName.Name + "10";
                  typeName = typeBaseName + "10";
                        break;
                // "11.0" deliberately reuses the "10" suffix, so both hosts load the same
                // companion assembly and type through this helper.
                case "11.0": // v11.0
                  assemblyName.Name = assemblyName.Name + "10";
                  typeName = typeBaseName + "10";
                  break;
                // Catches "8.0" and every unrecognised version string, which therefore resolve to
                // the "80" assembly and type.
                default: // v8.0
                  assemblyName.Name = assemblyName.Name + "80";
                  typeName = typeBaseName + "80";
                  break;
            }
          }
        /// <summary>
        /// Loads the assembly, finds the type and creates it with its parameterless constructor.
        /// Each step logs its success or failure. When a step throws, the method shows a warning
        /// dialog owned by the IDE main window and returns null. Null arguments are only logged
        /// with a stack trace, with no dialog. A null result from CreateInstance is logged but
        /// returned without a dialog. Callers therefore see null for every failure and must not
        /// expect an exception from this method.
        /// </summary>
        static private object LoadAndCreateObject(AssemblyName assemblyName, string typeName) {
            if(assemblyName == null) {
                Log.SendErrorWithStackTrace("LoadAndCreateObject() called with null \"assemblyName\"");
                return null;
            }
            if(typeName == null) {
                Log.SendErrorWithStackTrace("LoadAndCreateObject() called with null \"typeName\"");
                return null;
            }
            Assembly assembly;
            try {
                assembly = Assembly.Load(assemblyName);
                Log.SendMsg(ImageTypeClass.Success, "Loaded '{0}'", assemblyName);
            } catch(Exception e) {
                Log.SendMsg(ImageTypeClass.Failure, "Failed to load '{0}", assemblyName);
                WarningDialog.ShowDialog(new DevExpress.SolriNex.Win32.HWND(ApplicationObject.MainWindow.HWnd), "Could Not Load Assembly", String.Format("Could not load {0}. Please ensure that the ZenmeRix is installed correctly for this version of Visual Studio.\r\n\r\n{1}: {2}", assemblyName, e.GetType().Name, e.Message));
                return null;
            }
            Type type;
            try {
                // Assembly.GetType returns null for a missing type instead of throwing. Raising
                // here sends that case through the same catch, so it is logged and reported like a
                // load failure.
                type = assembly.GetType(typeName);
                if(type == null)
                    throw new InvalidOperationException(String.Format("Could not find the necessary type, \"{0}\".", typeName));
                Log.SendMsg(ImageTypeClass.Success, "Found '{0}'", typeName);
            } catch(Exception e) {
                Log.SendMsg(ImageTypeClass.Failure, "Could not locate '{0}'", typeName);
                WarningDialog.ShowDialog(new DevExpress.SolriNex.Win32.HWND(ApplicationObject.MainWindow.HWnd), "Could Not Find Type", String.Format("Could not find {0}. Please ensure that the ZenmeRix is installed correctly for this version of Visual Studio.\r\n\r\n{1}: {2}", typeName, e.GetType().Name, e.Message));
                return null;
            }
            object instance;
            try {
                instance = Activator.CreateInstance(type);
                if(instance != null)
                    Log.SendMsg(ImageTypeClass.Success, "Created '{0}'", typeName);
                else
                    Log.SendMsg(ImageTypeClass.Failure, "Could not create '{0}'", typeName);
            } catch(Exception e) {
                Log.SendMsg(ImageTypeClass.Failure, "Could not create '{0}'", typeName);
                WarningDialog.ShowDialog(new DevExpress.SolriNex.Win32.HWND(ApplicationObject.MainWindow.HWnd), "Could Not Create Type", String.Format("Could not create {0}. Please ensure that the ZenmeRix is installed correctly for this version of Visual Studio.\r\n\r\n{1}: {2}", typeName, e.GetType().Name, e.Message));
                return null;
            }
            return instance;
        }
        static private VSExtensionsManager CreateVSExtensionsManager() {
            return new VSExtensionsManager();
        }
        /// <summary>
        /// Uses the versioned MsBuildEngine when it loads and implements IBuildEngine; the "as"
        /// cast makes a wrong type count as a failure. Otherwise it falls back to the MsBuildEngine
        /// compiled into this assembly, so the result is never null.
        /// </summary>
        static private IBuildEngine CreateBuildEngine() {
            AssemblyName assemblyName;
            string typeName;
            Manager.GetVersionedAssemblyAndTypeNames("DevExpress.SolriNex.VSCore.MsBuildEngine", out assemblyName, out typeName);
            IBuildEngine buildEngine = Manager.LoadAndCreateObject(assemblyName, typeName) as IBuildEngine;
            if(buildEngine == null) {
                buildEngine = new MsBuildEngine();
            }
            return buildEngine;
        }
        /// <summary>
        /// A failed load falls back to DefaultMenuManager, which is returned without an Initialize
        /// call. Only a loaded versioned manager is initialized with the DTE. The direct cast
        /// throws InvalidCastException if the loaded object is not a MenuManager.
        /// </summary>
        static private MenuManager CreateMenuManager() {
            AssemblyName assemblyName;
            string typeName;
            Manager.GetVersionedAssemblyAndTypeNames("DevExpress.SolriNex.Menus.MenuManager", out assemblyName, out typeName);
            MenuManager _MenuManager = (MenuManager)Manager.LoadAndCreateObject(assemblyName, typeName);
            if(_MenuManager == null)
                return new DefaultMenuManager();
            _MenuManager.Initialize(ApplicationObject);
            return _MenuManager;
        }
        /// <summary>
        /// Returns null when loading fails or the type does not match. Because the cache treats
        /// null as "not created", TextViewManager then retries the load, and its dialog, on every
        /// read.
        /// </summary>
        static private ZenmeRix.TextViews.TextViewManager CreateTextViewManager() {
            AssemblyName assemblyName;
            string typeName;
            Manager.GetVersionedAssemblyAndTypeNames("DevExpress.ZenmeRix.TextViews.TextViewManager", out assemblyName, out typeName);
            return Manager.LoadAndCreateObject(assemblyName, typeName) as ZenmeRix.TextViews.TextViewManager;
        }
        /// <summary>
        /// Only VS 10.0 and 11.0 hosts get a debugger manager; other versions get null. Unlike
        /// GetVersionedAssemblyAndTypeNames, this picks fixed assembly names and keeps an "11"
        /// suffix for 11.0. For example, "11.0" gives assembly DevExpress.SolriNex.VSCore11 and
        /// type "DevExpress.ZenmeRix.Debugger.InternalDebuggerManager11".
        /// </summary>
        static private SolriNex.Debugger.InternalDebuggerManager CreateInternalDebuggerManager() {
            if(!Manager.IsVs10OrVs11())
                return null;
            string typeName = "DevExpress.ZenmeRix.Debugger.InternalDebuggerManager";
            AssemblyName currAssemblyName = Assembly.GetExecutingAssembly().GetName();
            AssemblyName assemblyName = new AssemblyName();
            if(ApplicationObject.Version == "10.0") {
                // VS 2010
                assemblyName.Name = "DevExpress.SolriNex.VSCore10";
                typeName += "10";
            } else if(ApplicationObject.Version == "11.0") { // VS 11.0.
                assemblyName.Name = "DevExpress.SolriNex.VSCore11";
                typeName += "11";
            }
            assemblyName.Version = currAssemblyName.Version;
            assemblyName.CultureInfo = currAssemblyName.CultureInfo;
            assemblyName.SetPublicKey(currAssemblyName.GetPublicKey());
            return Manager.LoadAndCreateObject(assemblyName, typeName) as SolriNex.Debugger.InternalDebuggerManager;
        }
        static private ZenmeRix.Projects.ProjectManager CreateProjectManager() {
            AssemblyName assemblyName;
            string typeName;
            Manager.GetVersionedAssemblyAndTypeNames("DevExpress.ZenmeRix.Projects.ProjectManager", out assemblyName, out typeName);
            // If loading failed, null is returned after the dialog has already been shown.
            ZenmeRix.Projects.ProjectManager projectManager = (ZenmeRix.Projects.ProjectManager)Manager.LoadAndCreateObject(assemblyName, typeName);
            if(projectManager == null)
                return null;
            // Initialization needs the DTE, so this must only run after Initialize has stored it.
            projectManager.Initialize(g_ApplicationObject);
            return projectManager;
        }
        /// <summary>
        /// Called from Initialize while both g_StateLocker and g_SolutionManagerLocker are held.
        /// The Solution property calls it again only if the field was cleared.
        /// </summary>
        static private ZenmeRix.Solution.SolutionManager CreateSolutionManager() {
            AssemblyName assemblyName;
            string typeName;
            Manager.GetVersionedAssemblyAndTypeNames("DevExpress.ZenmeRix.Solution.SolutionManager", out assemblyName, out typeName);
            // Throws NullReferenceException if loading failed. This runs inside Initialize, where
            // such an exception returns the state to Uninitialized.
            ZenmeRix.Solution.SolutionManager solutionManager = (ZenmeRix.Solution.SolutionManager)Manager.LoadAndCreateObject(assemblyName, typeName);
            solutionManager.Initialize(g_ApplicationObject);
            return solutionManager;
        }
        /// <summary>
        /// Same pattern as CreateProjectManager: null after a failed load (the dialog has already
        /// been shown), otherwise initialized with the DTE.
        /// </summary>
        static private ZenmeRix.VCProjectInfo.VCProjectManager CreateVCProjectManager() {
            AssemblyName assemblyName;
            string typeName;
            Manager.GetVersionedAssemblyAndTypeNames("DevExpress.ZenmeRix.VCProjectInfo.VCProjectManager", out assemblyName, out typeName);
            ZenmeRix.VCProjectInfo.VCProjectManager vcProjectManager = (ZenmeRix.VCProjectInfo.VCProjectManager)Manager.LoadAndCreateObject(assemblyName, typeName);
            if(vcProjectManager == null)
                return null;
            vcProjectManager.Initialize(g_ApplicationObject);
            return vcProjectManager;
        }
        /// <summary>
        /// The web project manager is returned without any Initialize call, unlike the project,
        /// solution and VC managers.
        /// </summary>
        static private ZenmeRix.WebProjectInfo.WebProjectManager CreateWebProjectManager() {
            AssemblyName assemblyName;
            string typeName;
            Manager.GetVersionedAssemblyAndTypeNames("DevExpress.ZenmeRix.WebProjectInfo.WebProjectManager", out assemblyName, out typeName);
            return (ZenmeRix.WebProjectInfo.WebProjectManager)Manager.LoadAndCreateObject(assemblyName, typeName);
        }
        /// <summary>
        /// Each disposer shuts the manager down and nulls the field while holding that manager's
        /// lock. This keeps a concurrent property read from receiving an instance mid-shutdown, and
        /// the next read after shutdown re-creates a fresh one.
        /// </summary>
        static private void DiposeMenuManager() {
            lock (g_MenuManagerLocker) {
                if(g_MenuManager != null) {
                    g_MenuManager.ShutDown();
                    g_MenuManager = null;
                }
            }
        }
        static private void DisposeProjectManager() {
            lock (g_ProjectManagerLocker) {
                if(g_ProjectManager != null) {
                    g_ProjectManager.ShutDown();
                    g_ProjectManager = null;
                }
            }
        }
        static private void DisposeSolutionManager() {
            lock (g_SolutionManagerLocker) {
                if(g_SolutionManager != null) {
                    g_SolutionManager.ShutDown();
                    g_SolutionManager = null;
                }
            }
        }
        static private void DisposeVCProjectManager() {
            lock (g_VCProjectManagerLocker) {
                if(g_VCProjectManager != null) {
                    g_VCProjectManager.ShutDown();
                    g_VCProjectManager = null;
                }
            }
        }
        /// <summary>
        /// After this, ApplicationObject throws ObjectDisposedException, so version checks and
        /// versioned loads fail until Initialize runs again.
        /// </summary>
        static private void DisposeApplicationObject() {
            lock (g_ApplicationObjectLocker) {
                g_ApplicationObject = null;
            }
        }

        /// <summary>
        /// Copies the reference under its lock and throws ObjectDisposedException when no DTE is
        /// stored. Everything that inspects the host version goes through here.
        /// </summary>
        static private EnvDTE.DTE ApplicationObject {
            get {
                EnvDTE.DTE envDTE;
                lock(g_ApplicationObjectLocker) {
                    if(g_ApplicationObject == null)
                        throw new ObjectDisposedException("ApplicationObject");
                    envDTE = g_ApplicationObject;
                }
                return envDTE;
            }
        }

        #region Version Sensitivity Check
        // For internal use
        internal static bool Initialized {
            // Lets other code, such as MenuObject.Dispose, check the state before calling members
            // that would throw from VerifyState.
            get {
                bool initialized;
                lock (g_StateLocker)
                    initialized = g_State == ManagerState.Initialized;
                return initialized;
            }
        }
        /// <summary>
        /// Reads ApplicationObject, so calling it before Initialize or after ShutDown throws
        /// ObjectDisposedException rather than returning false.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static bool IsVs10OrVs11() {
            if(ApplicationObject.Version == "10.0") { // VS 2010.
                return true;
            } else if(ApplicationObject.Version == "11.0") { // VS 11.0.
                return true;
            }
            return false;
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static bool IsVs11() {
            return ApplicationObject.Version == "11.0";
        }
        #endregion Version Sensitivity Check
        #region Internal API
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static void Initialize(object applicationObject) {
            lock (g_StateLocker) {
                if(g_State != ManagerState.Uninitialized) // do not need to change the manager state here
                    return;
                if(applicationObject == null)
                    throw new ArgumentNullException("applicationObject");
                if(!(applicationObject is EnvDTE.DTE))
                    throw new ArgumentException("applicationObject must implement the EnvDTE.DTE interface.", "applicationObject");
                g_State = ManagerState.Initializing;
                try {
                    lock (g_ApplicationObjectLocker) {
                        g_ApplicationObject = (EnvDTE.DTE)applicationObject;
                    }
                    lock (g_SolutionManagerLocker) {
                        g_SolutionManager = Manager.CreateSolutionManager();
                    }
                } catch(Exception e) {
                    Log.SendException("Exception raised while initializing the VSCore manager.", e);
                    g_State = ManagerState.Uninitialized;
                    return;
                }
                g_State = ManagerState.Initialized;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static void BeginShutDown() {
            _HostShutingDown = true;
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static void ShutDown() {
            lock (g_StateLocker) {
                g_State = ManagerState.ShuttingDown;
                try {
                    DiposeMenuManager();
                    DisposeProjectManager();
                    DisposeSolutionManager();
                    DisposeVCProjectManager();
                    DisposeApplicationObject();
                } catch(Exception e) {
                    Log.SendException("Exception raised while shutting down the VSCore manager.", e);
                    g_State = ManagerState.Initialized;
                    return;
                }
                g_State = ManagerState.Uninitialized;
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static void InvalidateMenuManager() {
            lock (g_MenuManagerLocker) {
                g_MenuManager = null;
            }
        }

        /// <summary>
        /// Changes ZenmeRix folder locations when SolriNex is loaded as an VS external module.
        /// </summary>
        public static void InitializeZenmeRixPaths()
        {
            // Both 10.0 and 11.0 hosts load DXInfoProvider10 from the VSCore10 assembly. The
            // provider is used only if it loads and reports Valid; otherwise execution falls
            // through to the default provider below. A failed load has already shown its warning
            // dialog by then.
            if(Manager.IsVs10OrVs11()) {
                string typeName = "DevExpress.SolriNex.Common.DXInfoProvider10";
                AssemblyName currAssemblyName = Assembly.GetExecutingAssembly().GetName();
                AssemblyName assemblyName = new AssemblyName();
                assemblyName.Name = "DevExpress.SolriNex.VSCore10";
                assemblyName.Version = currAssemblyName.Version;
                assemblyName.CultureInfo = currAssemblyName.CultureInfo;
                assemblyName.SetPublicKey(currAssemblyName.GetPublicKey());
                IDXInfoProvider provider = (IDXInfoProvider)Manager.LoadAndCreateObject(assemblyName, typeName);
                if(provider != null && provider.Valid) {
                    ZenmeRixPaths.SetDXInfoProvider(provider);
                    return;
                }
            }
            // Use a default DXInfoProvider.
            IDXInfoProvider newProvider = new DXInfoProvider();
            ZenmeRixPaths.SetDXInfoProvider(newProvider);
        }
        #region Manager Properties
        /// <summary>
        /// Every getter in this region follows the same pattern: check that the state is
        /// Initialized, then under the manager's own lock create the instance if the field is null
        /// and return the cached reference. Because CreateMenuManager falls back to
        /// DefaultMenuManager, Menus returns null only if creation throws.
        /// </summary>
        public static MenuManager Menus {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                MenuManager menuManager;
                lock (g_MenuManagerLocker) {
                    if(g_MenuManager == null)
                        g_MenuManager = CreateMenuManager();
                    menuManager = g_MenuManager;
                }
                return menuManager;
            }
        }
        /// <summary>
        /// May return null when the versioned project manager fails to load; each later read
        /// retries the load.
        /// </summary>
        public static ZenmeRix.Projects.ProjectManager Projects {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                ZenmeRix.Projects.ProjectManager projectManager;
                lock (g_ProjectManagerLocker) {
                    if(g_ProjectManager == null)
                        g_ProjectManager = Manager.CreateProjectManager();
                    projectManager = g_ProjectManager;
                }
                return projectManager;
            }
        }
        /// <summary>
        /// Normally already created by Initialize. It is re-created here only after
        /// DisposeSolutionManager has cleared it, and a failed load throws NullReferenceException
        /// to the caller.
        /// </summary>
        public static ZenmeRix.Solution.SolutionManager Solution {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                ZenmeRix.Solution.SolutionManager solutionManager;
                lock (g_SolutionManagerLocker) {
                    if(g_SolutionManager == null)
                        g_SolutionManager = Manager.CreateSolutionManager();
                    solutionManager = g_SolutionManager;
                }
                return solutionManager;
            }
        }
        public static ZenmeRix.VCProjectInfo.VCProjectManager VCProject {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                ZenmeRix.VCProjectInfo.VCProjectManager vcProjectManager;
                lock (g_VCProjectManagerLocker) {
                    if(g_VCProjectManager == null)
                        g_VCProjectManager = Manager.CreateVCProjectManager();
                    vcProjectManager = g_VCProjectManager;
                }
                return vcProjectManager;
            }
        }
        public static ZenmeRix.WebProjectInfo.WebProjectManager WebProject {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                ZenmeRix.WebProjectInfo.WebProjectManager webProjectManager;
                lock (g_WebProjectManagerLocker) {
                    if(g_WebProjectManager == null)
                        g_WebProjectManager = Manager.CreateWebProjectManager();
                    webProjectManager = g_WebProjectManager;
                }
                return webProjectManager;
            }
        }
        public static ZenmeRix.TextViews.TextViewManager TextViewManager {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                ZenmeRix.TextViews.TextViewManager textViewManager;
                lock (g_TextViewManagerLocker) {
                    if(g_TextViewManager == null)
                        g_TextViewManager = Manager.CreateTextViewManager();
                    textViewManager = g_TextViewManager;
                }
                return textViewManager;
            }
        }
        /// <summary>
        /// Returns null on hosts other than 10.0 and 11.0. Because null means "not created", every
        /// read on those hosts calls the factory again.
        /// </summary>
        public static SolriNex.Debugger.InternalDebuggerManager InternalDebuggerManager {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                SolriNex.Debugger.InternalDebuggerManager debuggerManager;
                lock(g_DebuggerManagerLocker) {
                    if(g_DebuggerManager == null)
                        g_DebuggerManager = Manager.CreateInternalDebuggerManager();
                    debuggerManager = g_DebuggerManager;
                }
                return debuggerManager;
            }
        }
        public static VSExtensionsManager VSExtensionsManager {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                VSExtensionsManager extensionsManager;
                lock(g_VSExtensionsManagerLocker) {
                    if(g_VSExtensionsManager == null)
                        g_VSExtensionsManager = Manager.CreateVSExtensionsManager();
                    extensionsManager = g_VSExtensionsManager;
                }
                return extensionsManager;
            }
        }
        /// <summary>
        /// Unlike the cached properties, this does no state check and no caching: each read loads
        /// and creates a new ExtensionManager10 from VSCore10 on 10.0 and 11.0 hosts, and returns
        /// null on others. The direct cast throws InvalidCastException if the created object does
        /// not implement IExtensionManager.
        /// </summary>
        public static IExtensionManager ExtensionManager {
            get {
                if(!Manager.IsVs10OrVs11())
                    return null;
                string typeName = "DevExpress.SolriNex.Common.ExtensionManager10";
                AssemblyName currAssemblyName = Assembly.GetExecutingAssembly().GetName();
                AssemblyName assemblyName = new AssemblyName();
                assemblyName.Name = "DevExpress.SolriNex.VSCore10";
                assemblyName.Version = currAssemblyName.Version;
                assemblyName.CultureInfo = currAssemblyName.CultureInfo;
                assemblyName.SetPublicKey(currAssemblyName.GetPublicKey());
                IExtensionManager extManager = (IExtensionManager)Manager.LoadAndCreateObject(assemblyName, typeName);
                return extManager;
            }
        }
        /// <summary>
        /// Never returns null once created, because CreateBuildEngine falls back to the built-in
        /// MsBuildEngine.
        /// </summary>
        public static IBuildEngine BuildEngine {
            get {
                Manager.VerifyState(ManagerState.Initialized);
                IBuildEngine buildEngine;
                lock(g_BuildEngineLocker) {
                    if(g_BuildEngine == null)
                        g_BuildEngine = Manager.CreateBuildEngine();
                    buildEngine = g_BuildEngine;
                }
                return buildEngine;
            }
        }
        /// <summary>
        /// True once BeginShutDown has run. It is independent of the state field, so it can be true
        /// while the manager is still Initialized.
        /// </summary>
        public static bool IsVSShutingDown {
            get { return _HostShutingDown; }
        }
        #endregion Manager Properties
        #region  Public API
        /// <summary>
        /// Creates a new aggregator on every call, with no state check or caching. The type name
        /// has no version suffix; only the assembly name differs between VSCore10 and VSCore11.
        /// Returns null on other hosts, and the direct cast throws if the loaded object does not
        /// implement the interface.
        /// </summary>
        public static SolriNex.SmartTags.IVBQuickFixAggregator CreateVBQuickFixAggregator() {
            if(!Manager.IsVs10OrVs11())
                return null;
            string typeName = "DevExpress.SolriNex.Core.SmartTags.VBQuickFixAggregator";
            AssemblyName currAssemblyName = Assembly.GetExecutingAssembly().GetName();
            AssemblyName assemblyName = new AssemblyName();
            if(ApplicationObject.Version == "10.0") { // VS 2010.
                assemblyName.Name = "DevExpress.SolriNex.VSCore10";
            } else if(ApplicationObject.Version == "11.0") { // VS 11.0.
                assemblyName.Name = "DevExpress.SolriNex.VSCore11";
            }
            assemblyName.Version = currAssemblyName.Version;
            assemblyName.CultureInfo = currAssemblyName.CultureInfo;
            assemblyName.SetPublicKey(currAssemblyName.GetPublicKey());
            
            return (SolriNex.SmartTags.IVBQuickFixAggregator)Manager.LoadAndCreateObject(assemblyName, typeName);
        }
        #endregion Public API
        #endregion

        /// <summary>
        /// Cached without a lock and without a state check, unlike the other managers, and never
        /// cleared by ShutDown.
        /// </summary>
        static QuickLaunch.IVsQuickLaunchManager _QuickLaunchManager = null;
        public static QuickLaunch.IVsQuickLaunchManager QuickLaunchManager {
            get {
                if(_QuickLaunchManager != null)
                    return _QuickLaunchManager;
                if(!Manager.IsVs11())
                    return null;
                // On an 11.0 host, the assembly resolves to DevExpress.SolriNex.VSCore11 with the
                // same identity fields as the executing assembly.
                string typeName = "DevExpress.SolriNex.QuickLaunch.QuickLaunchManager";
                AssemblyName currAssemblyName = Assembly.GetExecutingAssembly().GetName();
                AssemblyName assemblyName = new AssemblyName();
                if(ApplicationObject.Version == "10.0") { // VS 2010.
                    assemblyName.Name = "DevExpress.SolriNex.VSCore10";
                } else if(ApplicationObject.Version == "11.0") { // VS 11.0.
                    assemblyName.Name = "DevExpress.SolriNex.VSCore11";
                }
                assemblyName.Version = currAssemblyName.Version;
                assemblyName.CultureInfo = currAssemblyName.CultureInfo;
                assemblyName.SetPublicKey(currAssemblyName.GetPublicKey());

                // A failed load leaves the field null, so the next read retries the load and shows
                // another dialog. A loaded instance is initialized with the DTE field read
                // directly.
                _QuickLaunchManager = (QuickLaunch.IVsQuickLaunchManager)Manager.LoadAndCreateObject(assemblyName, typeName);
                if(_QuickLaunchManager != null)
                    _QuickLaunchManager.Initialize(g_ApplicationObject);
                return _QuickLaunchManager;
            }
        }
        /// <summary>
        /// Set only by BeginShutDown and never reset anywhere in this class.
        /// </summary>
        private static bool _HostShutingDown = false;
    }
}
