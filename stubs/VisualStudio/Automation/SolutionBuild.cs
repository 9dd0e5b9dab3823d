// Stand-in of the solution's build (EnvDTE.SolutionBuild) with its configurations: those the .sln file names (its
// solution configuration lines), else those its projects' files name, the first of them active. Activating another
// tells the solution build manager's sinks that the solution's active configuration changed.
using System.Collections.Generic;
using System.IO;
using System.Text.RegularExpressions;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class Dte {
		/// <summary>The shell's solution build manager, whose sinks hear a change of the active configuration.</summary>
		internal SolutionBuildManager SolutionBuildManager { get; set; }
	}

	public sealed partial class SolutionFolder {
		HostSolutionBuild _Build;
		/// <summary>The build of the solution open; the host keeps the active configuration of each solution it opened.</summary>
		public SolutionBuild SolutionBuild {
			get {
				if (_Build == null || _Build.FullName != _FullName)
					_Build = new HostSolutionBuild(this, _FullName);
				return (SolutionBuild)_Build.Proxy;
			}
		}
	}

	public sealed class HostSolutionBuild : HostObject {
		static readonly Regex SlnConfiguration = new Regex(@"^\s*([^\s{|=][^|=\r\n]*)\|[^=\r\n]*=", RegexOptions.Multiline);
		static readonly Regex ProjectConfiguration = new Regex(@"\$\(Configuration\)[^=>]*==\s*'([^|']+)");
		readonly SolutionFolder _Solution;
		readonly List<HostSolutionConfiguration> _Configurations = new List<HostSolutionConfiguration>();
		readonly HostConfigurations _Collection;
		HostSolutionConfiguration _Active;

		public HostSolutionBuild(SolutionFolder solution, string fullName) : base(typeof(SolutionBuild)) {
			_Solution = solution;
			FullName = fullName;
			_Collection = new HostConfigurations(this);
			List<string> names = new List<string>();
			if (File.Exists(fullName))
				AddNames(names, SlnConfiguration, File.ReadAllText(fullName));
			else
				foreach (ProjectFile project in solution)
					AddNames(names, ProjectConfiguration, File.ReadAllText(project.FullName));
			foreach (string name in names)
				_Configurations.Add(new HostSolutionConfiguration(this, name));
			// The first configuration found is made active. Visual Studio instead restores the
			// configuration that was last active, which it keeps with the user's options for the
			// solution.
			_Active = _Configurations.Count == 0 ? null : _Configurations[0];
		}
		static void AddNames(List<string> names, Regex regex, string text) {
			foreach (Match match in regex.Matches(text))
				if (!names.Contains(match.Groups[1].Value.Trim()))
					names.Add(match.Groups[1].Value.Trim());
		}
		internal string FullName { get; private set; }
		internal List<HostSolutionConfiguration> Configurations { get { return _Configurations; } }
		internal object CollectionProxy { get { return _Collection.Proxy; } }
		internal void Activate(HostSolutionConfiguration configuration) {
			if (configuration == _Active)
				return;
			_Active = configuration;
			SolutionBuildManager manager = ((Dte)_Solution.DTE).SolutionBuildManager;
			if (manager != null)
				manager.ChangeActiveConfiguration(null);
		}
		protected override bool Call(string name, object[] args, out object result) {
			switch (name) {
				case "get_ActiveConfiguration": result = _Active == null ? null : _Active.Proxy; return true;
				case "get_SolutionConfigurations": result = _Collection.Proxy; return true;
				case "get_Parent": result = _Solution; return true;
				case "get_DTE": result = _Solution.DTE; return true;
			}
			result = null;
			return false;
		}
	}

	/// <summary>The solution's configurations, 1-based, by index or name.</summary>
	public sealed class HostConfigurations : HostObject {
		readonly HostSolutionBuild _Build;
		public HostConfigurations(HostSolutionBuild build) : base(typeof(SolutionConfigurations)) {
			_Build = build;
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "get_Count": result = _Build.Configurations.Count; return true;
				case "get_Parent": result = _Build.Proxy; return true;
				case "GetEnumerator":
					List<object> proxies = new List<object>();
					foreach (HostSolutionConfiguration configuration in _Build.Configurations)
						proxies.Add(configuration.Proxy);
					result = proxies.GetEnumerator();
					return true;
				case "Item":
					for (int i = 0; i < _Build.Configurations.Count; i++)
						if (args[0] is int ? (int)args[0] == i + 1 : _Build.Configurations[i].Name == (string)args[0])
							result = _Build.Configurations[i].Proxy;
					if (result == null)
						throw new System.ArgumentException("No such configuration", "index");
					return true;
			}
			return false;
		}
	}

	public sealed class HostSolutionConfiguration : HostObject {
		readonly HostSolutionBuild _Build;
		public HostSolutionConfiguration(HostSolutionBuild build, string name) : base(typeof(SolutionConfiguration)) {
			_Build = build;
			Name = name;
		}
		public string Name { get; private set; }
		protected override bool Call(string name, object[] args, out object result) {
			result = null;
			switch (name) {
				case "get_Name": result = Name; return true;
				case "get_Collection": result = _Build.CollectionProxy; return true;
				case "Activate": _Build.Activate(this); return true;
			}
			return false;
		}
	}
}
