// Stand-in of the add-in's assembly manager: assemblies of the add-in are found by name beside the
// assemblies registered with it, wherever the host loaded those from.
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;

namespace DevExpress.ZenmeRix.Common {
	public static class AssemblyManager {
		static readonly List<Assembly> _Assemblies = new List<Assembly>();

		public static void RegisterAssembly(Assembly assembly) {
			lock (_Assemblies) {
				if (_Assemblies.Count == 0)
					AppDomain.CurrentDomain.AssemblyResolve += ResolveAssembly;
				if (!_Assemblies.Contains(assembly))
					_Assemblies.Add(assembly);
			}
		}
		static Assembly ResolveAssembly(object sender, ResolveEventArgs args) {
			string name = new AssemblyName(args.Name).Name;
			Assembly[] assemblies;
			lock (_Assemblies)
				assemblies = _Assemblies.ToArray();
			foreach (Assembly assembly in assemblies)
				if (assembly.GetName().Name == name)
					return assembly;
			foreach (Assembly assembly in assemblies) {
				string path = Path.Combine(Path.GetDirectoryName(assembly.Location), name + ".dll");
				if (File.Exists(path))
					return Assembly.LoadFrom(path);
			}
			return null;
		}
	}
}
