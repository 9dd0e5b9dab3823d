// Stand-in of the add-in's loader: loading creates the plug-ins found in the plug-ins folder and marks the
// add-in loaded; unloading finalizes them and marks it unloaded. Connect raises the events around both.
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Loader {
	public static class ZenmeRixLoader {
		static readonly List<IPlugIn> _PlugIns = new List<IPlugIn>();

		public static IList<IPlugIn> PlugIns { get { return _PlugIns.AsReadOnly(); } }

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
			foreach (Type type in GetPlugInTypes(ZenmeRixPaths.GetInstance().PlugInsPath)) {
				try {
					IPlugIn plugIn = (IPlugIn)Activator.CreateInstance(type);
					plugIn.InitializePlugIn();
					_PlugIns.Add(plugIn);
					Log.SendMsg(ImageTypeClass.Success, "Plug-in '{0}' created", type.FullName);
				}
				catch (Exception e) {
					Log.SendException(string.Format("Could not create plug-in '{0}'", type.FullName), e);
				}
			}
			Facade.State = SolriNexState.Loaded;
			Connect.OnLoaded(cause);
		}
		public static void Unload() {
			if (!Facade.IsLoaded)
				return;
			Connect.OnUnloading(SolriNexStateCause.Host);
			Facade.State = SolriNexState.Unloading;
			for (int i = _PlugIns.Count - 1; i >= 0; i--) {
				try {
					_PlugIns[i].FinalizePlugIn();
				}
				catch (Exception e) {
					Log.SendException("Could not finalize a plug-in", e);
				}
			}
			_PlugIns.Clear();
			Facade.LoadedAsAutoLoadContext = false;
			Facade.State = SolriNexState.Unloaded;
			Connect.OnUnloaded(SolriNexStateCause.Host);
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
}
