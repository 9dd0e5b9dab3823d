// Stand-in of the shell's extensions: the Extension Manager over the user's Extensions folder of the host version,
// and the component model (MEF) whose exports are the parts of the enabled extensions' assemblies.
using System;
using System.Collections.Generic;
using System.ComponentModel.Composition.Hosting;
using System.IO;
using Microsoft.VisualStudio.ComponentModelHost;
using Microsoft.VisualStudio.ExtensionManager;
using VisualStudio.Automation;

namespace VisualStudio {
	public sealed class ComponentModel : HostObject {
		readonly ExtensionManagerService _Extensions;

		public ComponentModel(ExtensionManagerService extensions) : base(typeof(IComponentModel)) {
			_Extensions = extensions;
		}
		/// <summary>The exports of type T of the enabled extensions' assemblies, each extension its own catalog.</summary>
		IEnumerable<object> GetExports(Type type) {
			List<object> result = new List<object>();
			foreach (IInstalledExtension extension in _Extensions.GetEnabledExtensions())
				using (DirectoryCatalog catalog = new DirectoryCatalog(extension.InstallPath))
				using (CompositionContainer container = new CompositionContainer(catalog))
					foreach (Lazy<object, object> export in container.GetExports(type, null, null))
						result.Add(export.Value);
			return result;
		}
		/// <summary>The editor's own part: the adapters between its views and the editor's classic interfaces.</summary>
		readonly EditorAdapters _EditorAdapters = new EditorAdapters();
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			if (name == "GetService" && Method.GetGenericArguments()[0] == typeof(Microsoft.VisualStudio.Editor.IVsEditorAdaptersFactoryService)) {
				result = _EditorAdapters.Proxy;
				return true;
			}
			if (name != "GetExtensions")
				return false;
			Type type = Method.GetGenericArguments()[0];
			System.Collections.IList exports = (System.Collections.IList)Activator.CreateInstance(typeof(List<>).MakeGenericType(type));
			foreach (object export in GetExports(type))
				exports.Add(export);
			result = exports;
			return true;
		}
	}

	/// <summary>The editor adapters: the host's editor windows are Windows Forms panes, so none has a WPF view.</summary>
	public sealed class EditorAdapters : HostObject {
		public EditorAdapters() : base(typeof(Microsoft.VisualStudio.Editor.IVsEditorAdaptersFactoryService)) {
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			return name == "GetWpfTextView";
		}
	}
}
