/*
 * Drives MSBuild for project files, and every call shares one ProjectCollection that holds the
 * loaded projects and the global properties. GetProject reloads a file from disk and clears
 * earlier global properties, so it comes before AddFileItem, RemoveFileItem and BuildProject,
 * which act on the wrapper it returns. BuildProject adds its properties to the collection and
 * builds the chosen targets through the default build manager with a logger attached.
 */
using System;
using System.Collections.Generic;
using Microsoft.Build.Evaluation;
using Microsoft.Build.Execution;
using Microsoft.Build.Framework;

namespace DevExpress.SolriNex.VSCore {

	class MsBuildEngine10 : IBuildEngine {
		private const string STR_COMPILE = "Compile";
		private ProjectCollection _Projects;
		public MsBuildEngine10() {
			_Projects = new ProjectCollection();
		}
		/// <summary>
		/// Wrappers from another engine, or wrappers holding no project, are ignored. The file is
		/// added as a Compile item to the in-memory project, and nothing here saves the project
		/// file.
		/// </summary>
		public void AddFileItem(IBuildProject project, string fileName) {
			MsBuildProjectWrapper wrapper = project as MsBuildProjectWrapper;
			if ((wrapper == null) || (wrapper.Project == null))
				return;
			Project buildProject = wrapper.Project;
			buildProject.AddItem(STR_COMPILE, fileName);
		}
		public bool BuildProject(IBuildProject project, Dictionary<string, string> properties, string[] buildTargets) {
			MsBuildProjectWrapper wrapper = project as MsBuildProjectWrapper;
			if ((wrapper == null) || (wrapper.Project == null))
				return false;
			Project buildProject = wrapper.Project;
			// Properties are set on the shared collection, so they stay in effect for later builds
			// until the next GetProject clears them.
			foreach (KeyValuePair<string, string> item in properties) {
				_Projects.SetGlobalProperty(item.Key, item.Value);
			}
			BuildManager buildManager = BuildManager.DefaultBuildManager;
			ProjectInstance instance = buildManager.GetProjectInstanceForBuild(buildProject);
			BuildRequestData data = new BuildRequestData(instance, buildTargets);
			// The build parameters are created from the same collection, which carries those
			// global properties into the build.
			BuildParameters parameters = new BuildParameters(_Projects);
			List<ILogger> loggers = new List<ILogger>();
			loggers.Add(new BuildLogger());
			parameters.Loggers = loggers;
			BuildResult result = buildManager.Build(parameters, data);
			// True only for a Success result.
			return result.OverallResult == BuildResultCode.Success;
		}
		private void ClearGlobalProperties() {
			if (_Projects.GlobalProperties.Count == 0)
				return;
			List<string> names = new List<string>(_Projects.GlobalProperties.Keys);
			foreach (string name in names) {
				_Projects.RemoveGlobalProperty(name);
			}
		}
		public IBuildProject GetProject(string projectFileName) {
			if (!System.IO.File.Exists(projectFileName))
				return null;
			// Unloading earlier copies makes LoadProject read the current file from disk instead
			// of reusing an earlier evaluation.
			ICollection<Project> projects = _Projects.GetLoadedProjects(projectFileName);
			foreach (Project project in projects) {
				_Projects.UnloadProject(project);
			}
			ClearGlobalProperties();
			Project buildProject = _Projects.LoadProject(projectFileName);
			return new MsBuildProjectWrapper(buildProject);
		}
		/// <summary>
		/// Rebuilds each Compile item's full path from the project folder and its evaluated
		/// include, and compares it with fileName as exact text. For example, include 'src\a.cs' in
		/// folder 'proj' gives 'proj\src\a.cs', so fileName must use the same form and case.
		/// </summary>
		private ProjectItem FindItem(Project buildProject, string fileName) {

			if ((buildProject == null) || String.IsNullOrEmpty(fileName))
				return null;
			ICollection<ProjectItem> compileItems = buildProject.GetItems(STR_COMPILE);
			if ((compileItems == null) || (compileItems.Count == 0))
				return null;
			string folder = System.IO.Path.GetDirectoryName(buildProject.FullPath);
			foreach (ProjectItem compileItem in compileItems) {
				if (compileItem == null)
					continue;
				string itemPath = System.IO.Path.Combine(folder, compileItem.EvaluatedInclude);
				if (itemPath == fileName)
					return compileItem;
			}
			return null;
		}
		public void RemoveFileItem(IBuildProject project, string fileName) {
			MsBuildProjectWrapper wrapper = project as MsBuildProjectWrapper;
			if ((wrapper == null) || (wrapper.Project == null))
				return;
			Project buildProject = wrapper.Project;
			ProjectItem item = FindItem(buildProject, fileName);
			if (item != null)
				buildProject.RemoveItem(item);
		}

		/// <summary>
		/// Attached to every build. It subscribes only to error events and keeps Parameters and
		/// Verbosity as plain values.
		/// </summary>
		class BuildLogger : ILogger {
			private string _Parameters;
			private LoggerVerbosity _Verbosity;
			#region ILogger Members

			public void Initialize(IEventSource eventSource) {
				eventSource.ErrorRaised += new BuildErrorEventHandler(ehErrorRaised);
			}

			void ehErrorRaised(object sender, BuildErrorEventArgs e) {
			}

			public string Parameters {
				get {
					return _Parameters;
				}
				set {
					_Parameters = value;
				}
			}

			public void Shutdown() {
			}

			public LoggerVerbosity Verbosity {
				get {
					return _Verbosity;
				}
				set {
					_Verbosity = value;
				}
			}
			#endregion
		}

		/// <summary>
		/// Carries the MSBuild Project behind the IBuildProject interface; this engine's methods
		/// act only on this type.
		/// </summary>
		class MsBuildProjectWrapper : IBuildProject {
			public MsBuildProjectWrapper(Project project) {
				Project = project;
			}
			internal Project Project { get; set; }
		}
	}
}
