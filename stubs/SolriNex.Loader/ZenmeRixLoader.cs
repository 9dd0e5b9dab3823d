// Stand-in of the add-in's loader: loading hands the host (DTE) and the loader engine to the core, starts its
// services and event hub, registers the content engine and creates the plug-ins found in the plug-ins folder;
// unloading finalizes them and the core. A plug-in that is a tool window gets its frame from the host as it is created,
// and the frame closes as the add-in unloads. Connect raises the events around both.
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using DevExpress.ZenmeRix.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Loader {
	public static class ZenmeRixLoader {
		static readonly List<IPlugIn> _PlugIns = new List<IPlugIn>();
		static readonly List<IVsWindowFrame> _Frames = new List<IVsWindowFrame>();
		static readonly LoaderEngine _Engine = new LoaderEngine();
		/// <summary>The engine of the add-in's own that stands in for its content plug-in (code previews).</summary>
		static readonly ContentEngine _Content = new ContentEngine();

		public static IList<IPlugIn> PlugIns { get { return _PlugIns.AsReadOnly(); } }
		public static LoaderEngine Engine { get { return _Engine; } }

		public static void Load() {
			Load(SolriNexStateCause.Host);
		}
		public static void AutoLoad() {
			if (!Facade.IsUnloaded)
				return;
			Facade.LoadedAsAutoLoadContext = true;
			Load(SolriNexStateCause.Host);
		}
		public static void Load(SolriNexStateCause cause) {
			if (!Facade.IsUnloaded)
				return;
			Connect.OnLoading(cause);
			Facade.State = SolriNexState.Loading;
			EnvDTE.DTE dte = VisualStudioServices.Query<SDTE, EnvDTE.DTE>();
			if (dte != null) {
				SynchronizationManager.Initialize();
				_Engine.AddInInstance = new ZenmeRixAddIn(dte);
				Facade.Initialize(dte, _Engine);
				Facade.Interfaces.RegisterContentEngine(_Content);
			}
			else
				Log.SendError("The host gives no automation object (DTE); the core is not started.");
			foreach (Type type in GetPlugInTypes(ZenmeRixPaths.GetInstance().PlugInsPath)) {
				try {
					IPlugIn plugIn = (IPlugIn)Activator.CreateInstance(type);
					if (plugIn is IToolWindowPlugIn)
						CreateToolWindow((IToolWindowPlugIn)plugIn);
					plugIn.InitializePlugIn();
					_PlugIns.Add(plugIn);
					Log.SendMsg(ImageTypeClass.Success, "Plug-in '{0}' created", type.FullName);
				}
				catch (Exception e) {
					Log.SendException(string.Format("Could not create plug-in '{0}'", type.FullName), e);
				}
			}
			Facade.State = SolriNexState.Loaded;
			if (Facade.Initialized)
				EventNexus.OnZenmeRixLoaded(new ZenmeRixLoadedEventArgs());
			Connect.OnLoaded(cause);
		}
		public static void Unload() {
			if (!Facade.IsLoaded)
				return;
			Connect.OnUnloading(SolriNexStateCause.Host);
			Facade.State = SolriNexState.Unloading;
			if (Facade.Initialized)
				EventNexus.OnZenmeRixUnloading(new ZenmeRixUnloadingEventArgs());
			for (int i = _PlugIns.Count - 1; i >= 0; i--) {
				try {
					_PlugIns[i].FinalizePlugIn();
				}
				catch (Exception e) {
					Log.SendException("Could not finalize a plug-in", e);
				}
			}
			_PlugIns.Clear();
			foreach (IVsWindowFrame frame in _Frames)
				frame.CloseFrame(0);
			_Frames.Clear();
			if (Facade.Initialized) {
				Facade.Interfaces.UnregisterContentEngine();
				_Content.Close();
				Facade.Finalize(FinalizeCause.ZenmeRixUnloaded);
			}
			_Engine.Clear();
			Facade.LoadedAsAutoLoadContext = false;
			Facade.State = SolriNexState.Unloaded;
			Connect.OnUnloaded(SolriNexStateCause.Host);
		}

		/// <summary>The host makes a plug-in's tool window (its frame holds the plug-in's control), which the core shows and hides.</summary>
		static void CreateToolWindow(IToolWindowPlugIn plugIn) {
			IVsUIShell shell = VisualStudioServices.Query<SVsUIShell, IVsUIShell>();
			Guid persistenceSlot = plugIn.GetType().GUID, none = Guid.Empty;
			IVsWindowFrame frame;
			object window;
			if (shell == null || shell.CreateToolWindow(0, 0, plugIn.PlugInControl, ref none, ref persistenceSlot, ref none, null, plugIn.Title ?? plugIn.GetType().Name, null, out frame) != 0)
				return;
			frame.GetProperty((int)__VSFPROPID.VSFPROPID_ExtWindowObject, out window);
			_Frames.Add(frame);
			Facade.ToolWindows.Register(plugIn, (EnvDTE.Window)window, frame);
		}
		static List<Type> GetPlugInTypes(string folder) {
			List<Type> result = new List<Type>();
			if (string.IsNullOrEmpty(folder) || !Directory.Exists(folder))
				return result;
			foreach (string file in Directory.GetFiles(folder, "*.dll")) {
				try {
					Assembly assembly = Assembly.LoadFrom(file);
					ZenmeRixAssemblyAttribute mark = (ZenmeRixAssemblyAttribute)Attribute.GetCustomAttribute(assembly, typeof(ZenmeRixAssemblyAttribute));
					if (mark == null || (mark.Type != ZenmeRixAssemblyType.PlugIn && mark.Type != ZenmeRixAssemblyType.PlugInPackage))
						continue;
					foreach (Type type in assembly.GetExportedTypes())
						if (type.IsClass && !type.IsAbstract && typeof(IPlugIn).IsAssignableFrom(type))
							result.Add(type);
				}
				catch (Exception e) {
					Log.SendException(string.Format("Could not load plug-ins from '{0}'", file), e);
				}
			}
			return result;
		}
	}

	/// <summary>
	/// The loader as the core sees it: it knows the items (engines, services, files) the plug-ins registered
	/// and answers demands for them; every plug-in is created at load, so nothing is loaded later on demand.
	/// </summary>
	public class LoaderEngine : ILoaderEngine {
		readonly Dictionary<string, DemandType> _Items = new Dictionary<string, DemandType>(StringComparer.OrdinalIgnoreCase);
		readonly List<PlugInExtension> _Extensions = new List<PlugInExtension>();

		public void RegisterDemandableItem(DemandType demandType, string name) {
			if (!string.IsNullOrEmpty(name))
				_Items[name] = demandType;
		}
		public bool IsRegistered(string name) {
			return name != null && _Items.ContainsKey(name);
		}
		public DemandResult DemandService(string name) {
			return IsRegistered(name) ? DemandResult.Loaded : DemandResult.Fail;
		}
		public DemandResult Demand(DemandType demandType, string name) {
			if (IsRegistered(name))
				return DemandResult.Loaded;
			// An extension known only by its proxy has no package to load it from here.
			return demandType == DemandType.DE ? DemandResult.Fail | DemandResult.DLM : DemandResult.Fail;
		}
		public void RegisterPlugInExtension(PlugInExtension extension) {
			if (extension != null && !_Extensions.Contains(extension))
				_Extensions.Add(extension);
		}
		public PlugInExtension[] Extensions { get { return _Extensions.ToArray(); } }
		public EnvDTE.AddIn AddInInstance { get; internal set; }
		public void UnloadCore(Extensibility.ext_DisconnectMode mode) {
			ZenmeRixLoader.Unload();
		}
		internal void Clear() {
			_Items.Clear();
			_Extensions.Clear();
			AddInInstance = null;
		}
	}
}
