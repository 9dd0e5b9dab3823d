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
