// Stand-in of a web-site project (a folder, no project file): its automation object (VsWebSite.VSWebSite) lists the
// assemblies in its Bin folder and the projects it references, whose output it gets in Bin.
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using VisualStudio.Automation;
using VsWebSite;

namespace VisualStudio {
	public sealed class WebSite : HostObject {
		public const string Kind = "{E24C65DC-7377-472B-9ABA-BC803B73C61A}";
		readonly string _Folder;
		readonly EnvDTE.DTE _DTE;
		readonly List<EnvDTE.Project> _ProjectReferences = new List<EnvDTE.Project>();
		readonly SiteObject _Site;

		public WebSite(EnvDTE.DTE dte, string folder) : base(typeof(EnvDTE.Project)) {
			_DTE = dte;
			_Folder = Path.GetFullPath(folder);
			_Site = new SiteObject(this);
		}
		public EnvDTE.Project Project { get { return (EnvDTE.Project)Proxy; } }
		/// <summary>The site references the project: its output is copied to Bin when it is built.</summary>
		public void AddProjectReference(EnvDTE.Project project) {
			// Adding a reference here raises no AssemblyReferenceAdded event, whereas a web site's
			// AssemblyReferencesEvents report each reference that is added.
			_ProjectReferences.Add(project);
		}
		string Bin { get { return Path.Combine(_Folder, "Bin"); } }
		List<object> GetReferences() {
			List<object> result = new List<object>();
			List<string> outputs = new List<string>();
			foreach (EnvDTE.Project project in _ProjectReferences) {
				string output = Path.Combine(Bin, project.Name + ".dll");
				outputs.Add(output);
				result.Add(new Reference(project.Name, output, string.Empty, Project, project).Proxy);
			}
			if (Directory.Exists(Bin))
				foreach (string file in Directory.GetFiles(Bin, "*.dll")) {
					if (outputs.Contains(file))
						continue;
					AssemblyName name = AssemblyName.GetAssemblyName(file);
					byte[] token = name.GetPublicKeyToken();
					result.Add(new Reference(name.Name, file, token != null && token.Length > 0 ? name.FullName : string.Empty, Project, null).Proxy);
				}
			return result;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "get_Name": result = Path.GetFileName(_Folder); return true;
				case "get_FullName":
				case "get_FileName": result = _Folder + Path.DirectorySeparatorChar; return true;
				case "get_UniqueName": result = _Folder + Path.DirectorySeparatorChar; return true;
				case "get_Kind": result = Kind; return true;
				case "get_DTE": result = _DTE; return true;
				case "get_Object": result = _Site.Proxy; return true;
			}
			return false;
		}

		/// <summary>The site's automation object.</summary>
		sealed class SiteObject : HostObject {
			readonly WebSite _Site;
			readonly Events _Events = new Events();
			public SiteObject(WebSite site) : base(typeof(VSWebSite), typeof(VSWebSiteEvents)) {
				_Site = site;
			}
			protected override bool Call(string name, object[] args, out object result) {
				result = null;
				switch (name) {
					case "get_References": result = new References(_Site.GetReferences()).Proxy; return true;
					case "get_Project": result = _Site.Project; return true;
					case "get_VSWebSiteEvents": result = Proxy; return true;
					case "get_AssemblyReferencesEvents": result = _Events.Proxy; return true;
				}
				return false;
			}
		}
		/// <summary>The references, 1-based.</summary>
		sealed class References : HostObject {
			readonly List<object> _List;
			public References(List<object> list) : base(typeof(AssemblyReferences)) {
				_List = list;
			}
			protected override bool Call(string name, object[] args, out object result) {
				result = null;
				switch (name) {
					case "get_Count": result = _List.Count; return true;
					case "Item": result = _List[Convert.ToInt32(args[0]) - 1]; return true;
					case "GetEnumerator": result = _List.GetEnumerator(); return true;
				}
				return false;
			}
		}
		sealed class Reference : HostObject {
			public Reference(string name, string fullPath, string strongName, EnvDTE.Project containing, EnvDTE.Project referenced) : base(typeof(AssemblyReference)) {
				SetValue("Name", name);
				SetValue("FullPath", fullPath);
				SetValue("StrongName", strongName);
				SetValue("ContainingProject", containing);
				SetValue("ReferencedProject", referenced);
			}
			protected override bool Call(string name, object[] args, out object result) {
				result = null;
				return false;
			}
		}
		/// <summary>The events of the references the site gains and loses.</summary>
		sealed class Events : HostObject {
			Delegate _Added, _Removed;
			public Events() : base(typeof(AssemblyReferencesEvents)) {
			}
			protected override bool Call(string name, object[] args, out object result) {
				result = null;
				switch (name) {
					case "add_AssemblyReferenceAdded": _Added = Delegate.Combine(_Added, (Delegate)args[0]); return true;
					case "remove_AssemblyReferenceAdded": _Added = Delegate.Remove(_Added, (Delegate)args[0]); return true;
					case "add_AssemblyReferenceRemoved": _Removed = Delegate.Combine(_Removed, (Delegate)args[0]); return true;
					case "remove_AssemblyReferenceRemoved": _Removed = Delegate.Remove(_Removed, (Delegate)args[0]); return true;
				}
				return false;
			}
		}
	}
}
