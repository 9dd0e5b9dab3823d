using System.Collections.Generic;

namespace DevExpress.SolriNex.VSCore {
	/// <summary>
	/// Loads, edits and builds project files; the built-in MsBuildEngine or a host version's own engine.
	/// </summary>
	public interface IBuildEngine {
		IBuildProject GetProject(string projectFileName);
		void AddFileItem(IBuildProject project, string fileName);
		void RemoveFileItem(IBuildProject project, string fileName);
		bool BuildProject(IBuildProject project, Dictionary<string, string> properties, string[] buildTargets);
	}
	/// <summary>
	/// A project loaded by an IBuildEngine; only that engine reads it.
	/// </summary>
	public interface IBuildProject {
	}
	/// <summary>
	/// The host's extension manager, as a host version's assembly wraps it.
	/// </summary>
	public interface IExtensionManager {
		bool IsExtensionInstalled(string name, string identifier, string author);
		bool IsExtensionEnabled(string name, string identifier, string author);
		bool IsExtensionInstalled(string identifier);
		bool IsExtensionEnabled(string identifier);
		DevExpress.SolriNex.Common.IVsixPluginExtensionService GetVsixPluginExtensionService();
	}
}

namespace DevExpress.SolriNex.Common {
	/// <summary>What a VSIX extension exports (MEF) to name its folder as one that holds plug-ins.</summary>
	public interface IVsixPluginExtension {
	}
	/// <summary>The plug-in assemblies of the installed VSIX extensions.</summary>
	public interface IVsixPluginExtensionService {
		IEnumerable<string> GetVsixPluginPaths();
		IEnumerable<string> GetVsixSystemPluginPaths();
	}
}
