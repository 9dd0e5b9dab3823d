// Stand-in of the add-in's configuration-change contract: what the solution manager (VSCore) raises when the
// solution's active configuration or a project's configuration changes, and the core (EventNexus) hands on.
using System;
using Microsoft.VisualStudio.Shell.Interop;

namespace DevExpress.SolriNex.Core {
	public class ProjectConfigurationChangedEventArgs : EventArgs {
		public ProjectConfigurationChangedEventArgs(IVsHierarchy hierarchy) {
			Hierarchy = hierarchy;
		}
		/// <summary>The project whose configuration changed.</summary>
		public IVsHierarchy Hierarchy { get; private set; }
	}
	public delegate void ProjectConfigurationChangedEventHandler(ProjectConfigurationChangedEventArgs ea);
	public delegate void ActiveConfigurationChangedEventHandler(string name);
}
