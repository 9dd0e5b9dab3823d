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
	}
}

namespace DevExpress.ZenmeRix.TextViews {
	public abstract class TextViewManager {
	}
}
