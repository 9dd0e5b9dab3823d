/*
 * Adapts the MSBuild Engine API to an IBuildEngine interface that loads project files, adds and
 * removes Compile items and runs builds. Projects are handed out as private MsBuildProjectWrapper
 * objects, and every operation first unwraps them, quietly ignoring foreign or empty wrappers. All
 * projects share one engine and its global properties: GetProject clears them, and BuildProject
 * adds to them.
 */
namespace DevExpress.SolriNex.VSCore
{
    using System;
    using Microsoft.Build.BuildEngine;
    using Microsoft.Build.Framework;
    using System.IO;
    using System.Collections.Generic;

    internal class MsBuildEngine : IBuildEngine
    {
        /// <summary>
        /// A single engine for every project from GetProject, so its GlobalProperties are shared by
        /// all of them.
        /// </summary>
        private Engine _Engine;

        internal MsBuildEngine()
        {
            _Engine = new Engine();
            // The logger is registered once, and the engine gives it the event source through
            // Initialize.
            _Engine.RegisterLogger(new BuildLogger());
        }

        #region MsBuildProjectWrapper

        /// <summary>
        /// Opaque handle, so callers cannot reach the MSBuild Project directly.
        /// </summary>
        class MsBuildProjectWrapper : IBuildProject
        {
            public MsBuildProjectWrapper(Project project)
            {
                Project = project;
            }

            internal Project Project { get; set; }
        }

        #endregion

        #region BuildLogger

        /// <summary>
        /// Only the ErrorRaised event is subscribed; Parameters and Verbosity are just stored.
        /// </summary>
        class BuildLogger : ILogger
        {
            #region ILogger Members

            public void Initialize(IEventSource eventSource)
            {
                eventSource.ErrorRaised += new BuildErrorEventHandler(ehErrorRaised);
            }

            void ehErrorRaised(object sender, BuildErrorEventArgs e)
            {

            }

            private string _Parameters;
            public string Parameters
            {
                get
                {
                    return _Parameters;
                }
                set
                {
                    _Parameters = value;
                }
            }

            public void Shutdown()
            {

            }

            private LoggerVerbosity _Verbosity;
            public LoggerVerbosity Verbosity
            {
                get
                {
                    return _Verbosity;
                }
                set
                {
                    _Verbosity = value;
                }
            }

            #endregion
        }

        #endregion

        #region IBuildEngine Members

        /// <summary>
        /// The item is added under the name exactly as given, with no path normalising or duplicate
        /// check; nothing is saved to disk here.
        /// </summary>
        public void AddFileItem(IBuildProject project, string fileName)
        {
            MsBuildProjectWrapper wrapper = project as MsBuildProjectWrapper;
            if (wrapper == null || wrapper.Project == null)
                return;
            Project buildProject = wrapper.Project;
            buildProject.AddNewItem("Compile", fileName);
        }

        /// <summary>
        /// Returns false for a foreign or empty wrapper. Otherwise it returns the engine's build
        /// result. A null properties dictionary throws in the loop.
        /// </summary>
        public bool BuildProject(IBuildProject project, Dictionary<string, string> properties, string[] buildTargets)
        {            
            MsBuildProjectWrapper wrapper = project as MsBuildProjectWrapper;
            if (wrapper == null || wrapper.Project == null)
                return false;
            Project buildProject = wrapper.Project;
            // Properties go onto the engine-wide collection, so a value such as
            // Configuration=Release stays for later builds of any project until the next
            // GetProject clears it.
            foreach (KeyValuePair<string, string> pair in properties)
                _Engine.GlobalProperties.SetProperty(pair.Key, pair.Value);
            return _Engine.BuildProject(buildProject, buildTargets);
        }

        /// <summary>
        /// Returns null when the file does not exist.
        /// </summary>
        public IBuildProject GetProject(string projectFileName)
        {
            if (!File.Exists(projectFileName))
                return null;
            // Clearing here wipes properties set by earlier BuildProject calls, including those
            // meant for projects loaded before.
            _Engine.GlobalProperties.Clear();
            Project buildProject = _Engine.CreateNewProject();
            buildProject.Load(projectFileName);
            IBuildProject result = new MsBuildProjectWrapper(buildProject);
            return result;
        }

        /// <summary>
        /// Returns the first evaluated Compile item whose path, joined to the project folder,
        /// equals fileName exactly. Example: project C:\p\a.csproj with item src\x.cs matches
        /// "C:\p\src\x.cs" but not "c:\p\src\x.cs" or "C:\p\.\src\x.cs".
        /// </summary>
        private BuildItem FindItem(Project buildProject, string fileName)
        {
            if (buildProject == null || String.IsNullOrEmpty(fileName))
                return null;
            BuildItemGroup files = buildProject.GetEvaluatedItemsByName("Compile");
            if (files == null || files.Count == 0)
                return null;
            string projectPath = Path.GetDirectoryName(buildProject.FullFileName);
            for (int i = 0; i < files.Count; i++)
            {
                BuildItem file = files[i];
                if (file == null)
                    continue;
                // An already rooted FinalItemSpec makes Path.Combine return it unchanged.
                string fullPath = Path.Combine(projectPath, file.FinalItemSpec);
                if (fullPath == fileName)
                    return file;
            }
            return null;
        }

        /// <summary>
        /// Does nothing when no item matches under FindItem's exact path comparison.
        /// </summary>
        public void RemoveFileItem(IBuildProject project, string fileName)
        {
            MsBuildProjectWrapper wrapper = project as MsBuildProjectWrapper;
            if (wrapper == null || wrapper.Project == null)
                return;
            Project buildProject = wrapper.Project;
            BuildItem item = FindItem(buildProject, fileName);
            if (item != null)
                buildProject.RemoveItem(item);
        }

        #endregion
    }
}
