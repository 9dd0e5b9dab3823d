/*
 * Collects the settings one project needs for a unit test run and packages them into an
 * ExecuteTestData request. The constructor finds the built assembly through AssemblySearcher and
 * builds a XAP path next to it from the EnvDTE project properties. It also reads the target
 * framework from the solution model and the platform from the active build configuration. Filters
 * and providers are added afterwards, and GetTestData combines them with the shared SolutionData
 * listener and properties. After CleanUp nulls the lists, solution data and assembly path,
 * GetTestData returns null and AddFilter does nothing.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Common;
using DevExpress.ZenmeRix.Platform;
using EnvDTE;
using Property = EnvDTE.Property;

namespace DevExpress.SolriNex.Core.Testing {
	[Serializable]
	public class ProjectData : MarshalByRefObject {
		/// <summary>
		/// Matched against the project's type GUID list; a match sets the Silverlight framework and
		/// skips the version check.
		/// </summary>
		const string STR_SilverlightProjectGuid = "{A1591282-1198-4647-A2B1-27E5FF5F6F3B}";
		List<ITestFilter> _Filters;
		List<UnitTestProvider> _Providers;
		SolutionData _SolutionData;
		string _AssemblyLocation;
		/// <summary>
		/// Stays null unless both a XAP name and an assembly location were found.
		/// </summary>
		string _XapFileName;
		TargetFramework _TargetFramework;
		TargetPlatform _TargetPlatform;
		public ProjectData(SolutionData solutionData, string projectName, bool force64) {
			this._Filters = new List<ITestFilter>();
			_SolutionData = solutionData;
			// An empty location here later makes GetTestData return null.
			_AssemblyLocation = AssemblySearcher.FindByProjectName(projectName);
			string xapName = GetXapFileName(projectName);
			if(!string.IsNullOrEmpty(xapName) && !string.IsNullOrEmpty(_AssemblyLocation)) {
				// The XAP is taken to sit in the assembly's folder, e.g. bin\Debug\Tests.dll with
				// name Tests.xap gives bin\Debug\Tests.xap.
				_XapFileName = Path.Combine(Path.GetDirectoryName(_AssemblyLocation), xapName);
			}
			SetFramework(projectName);
			SetTargetPlatform(projectName, force64);
		}
		private string GetXapFileName(string projectName) {
			// Only these two versions are asked for the XapFilename property; any other version
			// gets an empty name.
			if(DevExpress.SolriNex.Common.VisualStudioManager.Version != VisualStudioVersion.vs2008 && DevExpress.SolriNex.Common.VisualStudioManager.Version != VisualStudioVersion.vs2010)
				return string.Empty;
			Project xProject = SolriNex.Solution.FindEnvDTEProject(projectName);
			if(xProject == null)
				return string.Empty;
			// Any exception while enumerating or reading the COM properties is swallowed and
			// treated as no XAP name.
			try {
				foreach(Property property in xProject.Properties) {
					if(property != null && property.Name == "SilverlightProject.XapFilename" && property.Value != null)
						return property.Value.ToString();
				}
			}
			catch {
			}
			return string.Empty;
		}
		private void SetFramework(string projectName) {
			if(SolriNex.Source.ActiveSolution == null)
				return;
			ProjectElement projectElement = SolriNex.Source.ActiveSolution.GetProjectByFullName(projectName);
			if(projectElement == null)
				return;
			if(projectElement.ProjectTypeGuids.Contains(STR_SilverlightProjectGuid)) {
				_TargetFramework = TargetFramework.Silverlight;
				return;
			}
			// Only 4.0 and 4.0 Client map to Net4; any other version leaves _TargetFramework at
			// its default enum value.
			if(projectElement.TargetFramework == FrameworkVersion.v4_0 || projectElement.TargetFramework == FrameworkVersion.v4_0_Client)
				_TargetFramework = TargetFramework.Net4;
		}
		private void SetTargetPlatform(string projectName, bool force64) {
			Project xProject = SolriNex.Solution.FindEnvDTEProject(projectName);
			if(xProject == null || xProject.ConfigurationManager == null || xProject.ConfigurationManager.ActiveConfiguration == null)
				return;
			// auto stays true when there is no PlatformTarget property or its value is neither x86
			// nor x64, e.g. AnyCPU; force64 then decides between x64 and Default.
			bool auto = true;
			foreach(Property property in xProject.ConfigurationManager.ActiveConfiguration.Properties) {
				if(property.Name != "PlatformTarget")
					continue;
				object value = property.Value;
				if(value.Equals("x86")) {
					auto = false;
					_TargetPlatform = TargetPlatform.x86;
					break;
				}
				if(value.Equals("x64")) {
					auto = false;
					_TargetPlatform = TargetPlatform.x64;
					break;
				}
				// The first PlatformTarget property ends the search whatever its value.
				break;
			}
			if(auto)
				_TargetPlatform = force64 ? TargetPlatform.x64 : TargetPlatform.Default;
		}
		public void AddFilter(ITestFilter filter) {
			// After CleanUp the list is null, so filters added then are dropped.
			if(filter == null || _Filters == null)
				return;
			_Filters.Add(filter);
		}
		public void AddProvider(UnitTestProvider provider) {
			if(provider == null)
				return;
			// Created on demand, so providers can be added even after CleanUp.
			if(_Providers == null)
				_Providers = new List<UnitTestProvider>();
			_Providers.Add(provider);
		}
		public ExecuteTestData GetTestData(string frameworkPath, string project, UnitTestProvider provider) {
			if(string.IsNullOrEmpty(frameworkPath) || string.IsNullOrEmpty(project) || provider == null)
				return null;
			if(string.IsNullOrEmpty(_AssemblyLocation) || _Filters == null || _SolutionData == null)
				return null;
			ExecuteTestData data = new ExecuteTestData();
			data.AssemblyLocation = _AssemblyLocation;
			data.Filters = _Filters;
			data.FrameworkPath = frameworkPath;
			data.Listener = _SolutionData.Listener;
			data.ProviderName = provider.ProviderName;
			data.ProjectName = project;
			data.XapFileName = _XapFileName;
			// Solution-wide properties are added to each request built here.
			foreach(KeyValuePair<string, string> kvPair in _SolutionData.Properties)
				data.AddProperty(kvPair.Key, kvPair.Value);
			return data;
		}
		public void CleanUp() {
			if(_Filters != null)
				_Filters.Clear();
			if(_Providers != null)
				_Providers.Clear();
			this._Filters = null;
			this._Providers = null;
			this._SolutionData = null;
			this._AssemblyLocation = null;
		}
		/// <summary>
		/// A null lease gives the remoted object an unlimited lifetime.
		/// </summary>
		public override object InitializeLifetimeService() {
			return null;
		}
		public IEnumerable<ITestFilter> Filters { 
			get { return _Filters; }
		}
		public IEnumerable<UnitTestProvider> Providers {
			get { return _Providers; }
		}
		public TargetPlatform TargetPlatform {
			get { return _TargetPlatform; }
		}
		public TargetFramework TargetFramework {
			get { return _TargetFramework; }
		}
		public string AssemblyName { get; set; }
	}
}
