// Bases of the services that a host version's assembly (VSCore90, VSCore10, ...) implements and Manager creates.
namespace DevExpress.ZenmeRix.Projects {
	public abstract class ProjectManager {
		EnvDTE.DTE _DTE;
		protected internal virtual void Initialize(EnvDTE.DTE dte) {
			_DTE = dte;
		}
		protected internal virtual void ShutDown() {
			_DTE = null;
		}
		public EnvDTE.DTE DTE { get { return _DTE; } }
	}
}

namespace DevExpress.ZenmeRix.Solution {
	public abstract class SolutionManager {
		EnvDTE.DTE _DTE;
		protected internal virtual void Initialize(EnvDTE.DTE dte) {
			_DTE = dte;
		}
		protected internal virtual void ShutDown() {
			_DTE = null;
		}
		public EnvDTE.DTE DTE { get { return _DTE; } }
		/// <summary>The host version's manager raises these as the host reports configuration changes.</summary>
		public event DevExpress.SolriNex.Core.ActiveConfigurationChangedEventHandler ActiveConfigurationChanged;
		public event DevExpress.SolriNex.Core.ProjectConfigurationChangedEventHandler ProjectConfigurationChanged;
		protected void OnActiveConfigurationChanged(string name) {
			if (ActiveConfigurationChanged != null)
				ActiveConfigurationChanged(name);
		}
		protected void OnProjectConfigurationChanged(Microsoft.VisualStudio.Shell.Interop.IVsHierarchy hierarchy) {
			if (ProjectConfigurationChanged != null)
				ProjectConfigurationChanged(new DevExpress.SolriNex.Core.ProjectConfigurationChangedEventArgs(hierarchy));
		}
	}
}

namespace DevExpress.ZenmeRix.VCProjectInfo {
	public abstract class VCProjectManager {
		EnvDTE.DTE _DTE;
		protected internal virtual void Initialize(EnvDTE.DTE dte) {
			_DTE = dte;
		}
		protected internal virtual void ShutDown() {
			_DTE = null;
		}
		public EnvDTE.DTE DTE { get { return _DTE; } }
	}
}

namespace DevExpress.ZenmeRix.WebProjectInfo {
	public abstract class WebProjectManager {
		public abstract WebProjectInfo CreateProjectInfo(EnvDTE.Project project);
		public abstract bool IsWebProject(EnvDTE.Project project);
	}
	/// <summary>A web-site project's assembly references, as the host version's manager reads them.</summary>
	public abstract class WebProjectInfo {
		readonly EnvDTE.Project _Project;
		protected WebProjectInfo(EnvDTE.Project project) {
			_Project = project;
		}
		public EnvDTE.Project Project { get { return _Project; } }
		public abstract WebSiteReferenceInfo[] GetAssemblyReferences();
		/// <summary>Path or strong name of each reference, with the referenced project's file name or empty.</summary>
		public abstract System.Collections.Specialized.NameValueCollection GetReferences();
		public abstract string[] AssemblyReferences { get; }
	}
	/// <summary>One assembly reference of a web site, copied when it is read.</summary>
	public class WebSiteReferenceInfo {
		public EnvDTE.Project Project { get; set; }
		public EnvDTE.Project ReferencedProject { get; set; }
		public string StrongName { get; set; }
		public string Name { get; set; }
		public string FullPath { get; set; }
	}
	/// <summary>Hears the references a web site gains and loses.</summary>
	public interface IWebSiteProjectEngineEventsListener {
		void ReferenceAdded(WebSiteReferenceInfo reference);
		void ReferenceRemoved(WebSiteReferenceInfo reference);
	}
}

namespace DevExpress.ZenmeRix.TextViews {
	/// <summary>Makes the add-in's text view of a host editor view, as the host version's editor needs.</summary>
	public abstract class TextViewManager {
		public abstract object CreateTextView(Microsoft.VisualStudio.TextManager.Interop.IVsTextView view);
		public virtual void Start() {
		}
		public virtual void Stop() {
		}
		public abstract bool ImeCompositionActive { get; }
	}
}
