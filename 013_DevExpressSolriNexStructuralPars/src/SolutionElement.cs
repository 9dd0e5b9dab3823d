/*
 * Models a loaded solution as a tree of project elements and drives their background parsing.
 * SolutionElement keeps its projects as child nodes and also in two lookups, one by name and one
 * by full name, both case-insensitive. It shares one parsed-files cache across all projects and
 * links unresolved ASP base classes in one project to their declaration in another. Loading starts
 * the shared parse worker and adds each project; closing stops the worker, saves the files cache
 * and removes the projects. CompositeSolutionProcessor passes each request on to its registered
 * processors, and SolutionParseController queues projects on the worker, each followed by a marker
 * file that raises a completion event on the caller's synchronization context.
 */
namespace DevExpress.SolriNex.StructuralParser {
		using System;
		using System.IO;
		using System.ComponentModel;
		using System.Collections;
		using System.Threading;
		using DevExpress.SolriNex.StructuralParser.ASPxParser;
		using DevExpress.SolriNex.StructuralParser.ASPxParser.Files;
		using DevExpress.ZenmeRix.Collections;
		using System.IO.IsolatedStorage;
		using DTEProject = EnvDTE.Project;
		using DevExpress.SolriNex.Diagnostics.Parser;
		using System.Collections.Generic;
		using DevExpress.ZenmeRix.MetaData;

		/// <summary>
		/// Root of the source model.
		/// </summary>
		public class SolutionElement : PathElement, ISolutionElement {
				/// <summary>
				/// Created by the first project added and then handed to every later project, so
				/// all projects share one cache.
				/// </summary>
				FilesCacheBase _FilesCache;
				/// <summary>
				/// Built on the first read of ResolvingCache and dropped by ClearResolvingCache, so
				/// the next read starts from an empty cache.
				/// </summary>
				ResolvingCache _ResolvingCache;
				/// <summary>
				/// Maps an ASP base class name to the list of projects whose source model still
				/// holds that name unresolved; a key leaves once another project's symbols supply
				/// the class.
				/// </summary>
				Hashtable _AspClasses;

				public SolutionElement()
						: this(string.Empty) {
				}

				/// <summary>
				/// Project lookup by name, case-insensitive under the current culture; when two
				/// projects share a name, the first one added stays in this table.
				/// </summary>
				Hashtable _ProjectsHashByName = DevExpress.ZenmeRix.Collections.DictionaryFactory.CreateAdaptiveHash(StringComparer.CurrentCultureIgnoreCase);
				/// <summary>
				/// Project lookup by full name, with the same comparer; AddProject(DTEProject)
				/// checks it so that a project already loaded is returned instead of loaded twice.
				/// </summary>
				Hashtable _ProjectsHashByFullName = DevExpress.ZenmeRix.Collections.DictionaryFactory.CreateAdaptiveHash(StringComparer.CurrentCultureIgnoreCase);
				private bool _IsEmpty = true;

				/// <summary>
				/// A null name becomes empty so SetFilePath always receives a string. Every
				/// construction, including the one inside Clone, also clears GlobalStringStorage.
				/// </summary>
				public SolutionElement(string name) {
						InternalName = name;
						if (InternalName == null)
								InternalName = string.Empty;
						SetFilePath(InternalName);
						GlobalStringStorage.Clear();
				}

				/// <summary>
				/// Writes the found declaration into each waiting project's ProjectSymbols under
				/// the class name and removes that name from the project's AspBaseClasses; projects
				/// with no source model are skipped.
				/// </summary>
				void ReplaceAspClasses(List<ProjectElement> projectsWithAspClass, object element, string aspClassName) {
						if (projectsWithAspClass == null || element == null)
								return;

						ProjectSourceModelCache cache;
						foreach (ProjectElement projWithClass in projectsWithAspClass) {
								cache = projWithClass.SourceModel;
								if (null == cache)
										continue;
								cache.ProjectSymbols[aspClassName] = element;
								cache.AspBaseClasses.Remove(aspClassName);
						}
				}

				/// <summary>
				/// Checks whether proj declares any pending ASP class; proj is never asked for a
				/// name it is itself waiting for. Names that resolve go into removList and are
				/// removed after the loop, because a Hashtable cannot change while its keys are
				/// enumerated. Example: "Page" is waiting in A and B, and proj C's symbols hold
				/// "Page"; both A and B get C's element, and "Page" leaves the table.
				/// </summary>
				void FindAspClassFullDeclaration(ProjectElement proj) {
						if (proj == null || proj.SourceModel == null)
								return;
						if (_AspClasses == null || _AspClasses.Count == 0)
								return;
						List<string> removList = new List<string>();
						List<ProjectElement> projectsWithAspClass;
						object element;
						foreach (string aspClassName in _AspClasses.Keys) {
								if (!string.IsNullOrEmpty(aspClassName)) {
										projectsWithAspClass = _AspClasses[aspClassName] as List<ProjectElement>;
										if (projectsWithAspClass == null || projectsWithAspClass.Contains(proj))
												continue;
										element = proj.SourceModel.ProjectSymbols[aspClassName];
										if (element != null) {
												ReplaceAspClasses(projectsWithAspClass, element, aspClassName);
												removList.Add(aspClassName);
										}
								}
						}

						foreach (string removeKey in removList)
								_AspClasses.Remove(removeKey);
				}

				/// <summary>
				/// Offers each project in turn as the declarer, so one pass resolves every pending
				/// name that some project not waiting for it declares.
				/// </summary>
				void SyncAspClassesIfNeeded(object[] projects) {
						if (projects == null || projects.Length == 0)
								return;
						for (int i = projects.Length, j = 0; j < i; j++) {
								ProjectElement proj = projects[j] as ProjectElement;
								if (proj != null)
										FindAspClassFullDeclaration(proj);
						}
				}

				/// <summary>
				/// Registers the project as waiting for each non-empty name. The table is created
				/// on first use, and a project is listed only once per name even across repeated
				/// calls.
				/// </summary>
				void AddProjectWithAspClasses(ProjectElement project, ICollection aspClassesNames) {
						if (project == null || aspClassesNames == null)
								return;
						if (_AspClasses == null)
								_AspClasses = DictionaryFactory.CreateAdaptiveHash();
						List<ProjectElement> projectsList;
						foreach (string s in aspClassesNames) {
								if (string.IsNullOrEmpty(s))
										continue;
								if (_AspClasses.ContainsKey(s)) {
										projectsList = _AspClasses[s] as List<ProjectElement>;
										if (projectsList != null && !projectsList.Contains(project)) {
												projectsList.Add(project);
										}
								} else {
										projectsList = new List<ProjectElement>();
										projectsList.Add(project);
										_AspClasses.Add(s, projectsList);
								}
						}
				}

				/// <summary>
				/// Rebuilds the shared assembly reference manager; called after a build and when
				/// the resolving cache is invalidated.
				/// </summary>
				void InvalidateAssemblyMetaData() {
						AssemblyReferenceManager.Instance.Rebuild();
				}

				/// <summary>
				/// Asks every project child to rebuild its source model cache; child nodes that are
				/// not projects are skipped.
				/// </summary>
				void InvalidateProjectCaches() {
						NodeList list = ProjectElements;
						if (list == null)
								return;
						for (int i = list.Count, j = 0; j < i; j++) {
								ProjectElement proj = list[j] as ProjectElement;
								if (proj != null)
										proj.RebuildSourceModelCache();
						}
				}

				/// <summary>
				/// Works in two phases over a snapshot array of the projects. First, each project's
				/// cache syncs its symbols and reports its unresolved ASP base class names into
				/// _AspClasses. Then all projects are offered as declarers. The second phase runs
				/// after the first so that every project's symbols are current before matching.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void SyncProjectSymbols() {
						object[] projectsList = ProjectElements.ToArray();
						for (int i = projectsList.Length, j = 0; j < i; j++) {
								ProjectElement proj = projectsList[j] as ProjectElement;
								if (proj != null) {
										ProjectSourceModelCache cache = proj.SourceModel;
										if (cache != null) {
												cache.SyncProjectSymbols();
												ICollection aspClassesNames = cache.AspBaseClassesNames;
												if (aspClassesNames != null)
														AddProjectWithAspClasses(proj, aspClassesNames);
										}
								}
						}
						SyncAspClassesIfNeeded(projectsList);
				}

				/// <summary>
				/// Turns symbol sync off for each project that has a source model;
				/// EnableProjectSymbolsSync below turns it back on the same way.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void DisableProjectSymbolsSync() {
						object[] projectsList = ProjectElements.ToArray();
						for (int i = projectsList.Length, j = 0; j < i; j++) {
								ProjectElement proj = projectsList[j] as ProjectElement;
								if (proj != null && proj.SourceModel != null) {
										proj.SourceModel.DisableSymbolsSync();
								}
						}
				}

				[EditorBrowsable(EditorBrowsableState.Never)]
				public void EnableProjectSymbolsSync() {
						object[] projectsList = ProjectElements.ToArray();
						for (int i = projectsList.Length, j = 0; j < i; j++) {
								ProjectElement proj = projectsList[j] as ProjectElement;
								if (proj != null && proj.SourceModel != null) {
										proj.SourceModel.EnableSymbolsSync();
								}
						}
				}

				/// <summary>
				/// Does nothing until the first project has created the cache. Errors while reading
				/// are logged and swallowed, so a bad cache does not stop loading.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void LoadParsedFilesCache() {
						if (_FilesCache == null)
								return;
						try {
								_FilesCache.DeserializeCache();
						} catch (Exception e) {
								Log.SendException("Exception during cache loading ", e);
						}
				}
				/// <summary>
				/// As with loading, failures are logged rather than thrown.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void SaveParsedFilesCache() {
						if (_FilesCache == null)
								return;
						try {
								_FilesCache.SerializeCache();
						} catch (Exception e) {
								Log.SendException("Exception during cache saving ", e);
						}
				}

				/// <summary>
				/// Closed or missing solutions are ignored. The parse worker is started and its
				/// Finished event hooked before projects are added; CloseSolution undoes both. If
				/// the solution has no projects, the worker stays started.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void LoadSolution(EnvDTE.Solution solution) {
						if (solution == null || !solution.IsOpen)
								return;

						ParseWorkerThread.Start();
						ParseWorkerThread.Instance.Finished += ehParseThreadFinished;

						AssemblyReferenceManager.Instance.SetParentSolution(this);
						ArrayList projects = EnvDTEUtils.GetProjects(solution);
						if (projects == null || projects.Count == 0)
								return;
						for (int i = projects.Count, j = 0; j < i; j++) {
								DTEProject p = projects[j] as DTEProject;
								if (p != null) {
										AddProject(p);
								}
						}
				}

				/// <summary>
				/// Each time the worker reports Finished, all scopes held by ScopeManager are
				/// cleared.
				/// </summary>
				void ehParseThreadFinished(object sender, EventArgs e) {
						ScopeManager.ClearAll();
				}

				/// <summary>
				/// Returns null for a null project, for projects whose Kind equals the listed
				/// value, for a null FullName, and when loading throws (the exception is logged). A
				/// full name already in the table returns the existing element.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public ProjectElement AddProject(DTEProject project) {
						if (project == null)
								return null;
						if (project.Kind == "{67294A52-A4F0-11D2-AA88-00C04F688DDE}")
								return null;
						try {
								string fullName = project.FullName;
								if (fullName == null)
									return null;

								if (_ProjectsHashByFullName.ContainsKey(fullName))
										 return (ProjectElement)_ProjectsHashByFullName[fullName];

								ProjectElement projElement = ProjectElement.LoadProject(project);
								if (projElement != null) {
										AddProject(projElement);
								}
								return projElement;
						} catch (Exception ex) {
								Log.SendException("Couldn't load project due to exception.", ex);
						}
						return null;
				}

				/// <summary>
				/// Full names must be unique: Hashtable.Add throws on a duplicate, before the node
				/// is added. The first project added creates the shared files cache from itself and
				/// loads it from disk; every project, the first included, is then given that same
				/// cache.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void AddProject(ProjectElement project) {
						if (project == null)
								return;

						if (!_ProjectsHashByName.ContainsKey(project.Name))
								_ProjectsHashByName.Add(project.Name, project);

						_ProjectsHashByFullName.Add(project.FullName, project);

						AddNode(project);
						if (_FilesCache == null) {
								_FilesCache = project.CreateFilesCache(this);
								LoadParsedFilesCache();
						}
						project.SetFilesCache(_FilesCache);
				}

				[EditorBrowsable(EditorBrowsableState.Never)]
				public void RemoveProject(string projectName) {
						ProjectElement prj = GetProject(projectName);
						RemoveProject(prj);
				}

				/// <summary>
				/// Tells every assembly reference of prj to drop sourcePrj as its source project.
				/// </summary>
				void ClearSourceProjectFromReferences(ProjectElement prj, ProjectElement sourcePrj) {
						if (prj == null || prj.AssemblyReferences == null)
								return;
						for (int i = prj.AssemblyReferences.Count, j = 0; j < i; j++) {
								AssemblyReference assRef = prj.AssemblyReferences[j] as AssemblyReference;
								if (assRef != null) {
										assRef.ClearSourceProject(sourcePrj);
								}
						}
				}

				/// <summary>
				/// Runs before removal so that no other project's references keep pointing at the
				/// removed one.
				/// </summary>
				void ClearSourceProject(ProjectElement project) {
						if (project == null)
								return;
						foreach(ProjectElement proj in AllProjects) {
								if (proj != project)
										ClearSourceProjectFromReferences(proj, project);
						}
				}

				protected virtual void OnProjectElementRemoved(ProjectElement project) {
						if (ProjectElementRemoved != null)
								ProjectElementRemoved(this, new ProjectElementRemovedEventArgs(project));
				}

				internal string GetAssemblyCachePath(string assemblyPath) {
						return AssemblyReferenceManager.Instance.GetAssemblyCachePath(this, assemblyPath);
				}

				/// <summary>
				/// Ignored unless the project is currently a child node. Steps in order: references
				/// in other projects are cleared, the project is closed and detached, both lookups
				/// drop it, and then ProjectElementRemoved is raised.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void RemoveProject(ProjectElement project) {
						if (project == null)
								return;
						if (!Nodes.Contains(project))
								return;

						ClearSourceProject(project);
						project.Close();
						RemoveNode(project);
						_ProjectsHashByName.Remove(project.Name);
						_ProjectsHashByFullName.Remove(project.FullName);
						OnProjectElementRemoved(project);
				}

				/// <summary>
				/// Passes the new name to SetFilePath, as the constructor does.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void RenameSolution(string newName) {
						InternalName = newName;
						SetFilePath(InternalName);
				}

				[EditorBrowsable(EditorBrowsableState.Never)]
				public void RenameSolution(EnvDTE.Solution solution) {
						if (solution == null)
								throw new ArgumentNullException("solution");
						RenameSolution(solution.FullName);
				}

				/// <summary>
				/// Repoints one project's references: each project reference whose source full name
				/// equals oldFullName takes the new project's name and full name.
				/// </summary>
				void UpdateProjectAssemblyReferences(ProjectElement project, string oldFullName, ProjectElement newProject) {
					if (project == null || project.AssemblyReferences == null || newProject == null)
						return;
					for (int i = 0; i < project.AssemblyReferences.Count; i++) {
						AssemblyReference aRef = project.AssemblyReferences[i] as AssemblyReference;
						if (aRef != null && aRef.IsProjectReference && aRef.SourceProjectFullName == oldFullName) {
								aRef.Name = newProject.Name;
								aRef.SetSourceProjectFullName(newProject.FullName);
						}
					}
				}

				void UpdateProjectAssemblyReferences(string oldFullName, ProjectElement newProject) {
					if (ProjectElements == null || ProjectElements.Count == 0)
						return;
					for (int i = 0; i < ProjectElements.Count; i++) {
							UpdateProjectAssemblyReferences(ProjectElements[i] as ProjectElement, oldFullName, newProject);
						}
				}

				/// <summary>
				/// oldName is looked up as a full name. Both lookup entries are removed before the
				/// rename and re-added under the new keys. The old full name is saved first so that
				/// references in every project can be matched and updated afterward.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void RenameProject(DTEProject project, string oldName) {
						if (project == null)
								return;
						ProjectElement oldProject = GetProjectByFullName(oldName);
						if (oldProject == null)
								return;

						_ProjectsHashByFullName.Remove(oldProject.FullName);
						_ProjectsHashByName.Remove(oldProject.Name);

						string oldFullName = oldProject.FullName;
						oldProject.RenameProject(project.Name, project.FullName);

						_ProjectsHashByFullName.Add(oldProject.FullName, oldProject);
						_ProjectsHashByName.Add(oldProject.Name, oldProject);
						UpdateProjectAssemblyReferences(oldFullName, oldProject);
				}

				/// <summary>
				/// Order of teardown: the handler is removed and the worker stopped, the files
				/// cache is saved while projects are still attached, the assembly manager is
				/// detached and cleared, and only then are the projects removed.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void CloseSolution() {
						ParseWorkerThread.Instance.Finished -= ehParseThreadFinished;
						ParseWorkerThread.Stop();
						SaveParsedFilesCache();
						AssemblyReferenceManager.Instance.SetParentSolution(null);
						AssemblyReferenceManager.Instance.Clear();
						CloseProjects();
				}

				[EditorBrowsable(EditorBrowsableState.Never)]
				public void StopFileWatchers() {
						NodeList projects = ProjectElements;
						for (int i = projects.Count, j = 0; j < i; j++) {
								ProjectElement p = projects[j] as ProjectElement;
								if (p != null)
										p.StopFileWatcher();
						}
				}

				/// <summary>
				/// Case-insensitive lookup; returns null for a null or unknown name.
				/// </summary>
				public ProjectElement GetProject(string projectName) {
						if (projectName == null)
								return null;
						return _ProjectsHashByName[projectName] as ProjectElement;
				}

				public ProjectElement GetProjectByFullName(string fullName) {
						if (fullName == null)
							return null;
						return _ProjectsHashByFullName[fullName] as ProjectElement;
				}

				/// <summary>
				/// Walks the children from the last index down, because each RemoveProject shrinks
				/// Nodes and a forward walk would skip entries.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				void CloseProjects() {
						for (int i = NodeCount - 1; i >= 0; i--) {
								RemoveProject(Nodes[i] as ProjectElement);
						}
				}

				/// <summary>
				/// Returns the first match in project enumeration order, or null if no project has
				/// the file.
				/// </summary>
				public SourceFile FindSourceFile(string fileName) {
						SourceFile f;
						foreach (ProjectElement p in AllProjects) {
								f = p.FindDiskFile(fileName);
								if (f != null)
										return f;
						}
						return null;
				}

				/// <summary>
				/// Passes the element on to its own project; elements whose Project is not a
				/// ProjectElement are ignored, here and in CompleteElement.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void CompleteElementIfNeeded(LanguageElement element) {
						if (element == null)
								return;
						ProjectElement proj = element.Project as ProjectElement;
						if (proj == null)
								return;
						proj.CompleteElementIfNeeded(element);
				}

				[EditorBrowsable(EditorBrowsableState.Never)]
				public void CompleteElement(LanguageElement element, bool full) {
						if (element == null)
								return;
						ProjectElement proj = element.Project as ProjectElement;
						if (proj == null)
								return;
						proj.CompleteElement(element, full);
				}

				/// <summary>
				/// Suspends the shared parse worker; NotifyOnBuildDone resumes it and then rebuilds
				/// assembly metadata.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void NotifyOnBuildBegin() {
					ParseWorkerThread.Instance.Suspend();
				}

				[EditorBrowsable(EditorBrowsableState.Never)]
				public void NotifyOnBuildDone() {
					ParseWorkerThread.Instance.Resume();
						InvalidateAssemblyMetaData();
				}

				/// <summary>
				/// Rebuilds assembly metadata, then drops the resolving cache so the next
				/// ResolvingCache read starts empty.
				/// </summary>
				[EditorBrowsable(EditorBrowsableState.Never)]
				public void InvalidateResolvingCache() {
						InvalidateAssemblyMetaData();
						ClearResolvingCache();
				}

				[EditorBrowsable(EditorBrowsableState.Never)]
				public void ClearResolvingCache() {
						_ResolvingCache = null;
				}

				/// <summary>
				/// The copy starts as a new empty-named SolutionElement and is filled by
				/// CloneDataFrom; its constructor also clears GlobalStringStorage.
				/// </summary>
				public override BaseElement Clone(ElementCloneOptions options) {
						SolutionElement newElem = new SolutionElement();
						newElem.CloneDataFrom(this, options);
						return newElem;
				}

				/// <summary>
				/// Returns empty when FilePath is null or no cache root is set. Otherwise it
				/// returns a folder under the cache root named by GetHashedFileName of the solution
				/// path, so different solution paths map to separate folders.
				/// </summary>
				public string GetStorageBasePath() {
						if (FilePath == null)
								return string.Empty;

						string root = DevExpress.SolriNex.Common.ZenmeRixPaths.GetInstance().CacheStorageRoot;
						if (string.IsNullOrEmpty(root))
								return string.Empty;

						return Path.Combine(root, CacheUtils.GetHashedFileName(FilePath));
				}

				/// <summary>
				/// Directory that holds the solution file, or empty when no path is set.
				/// </summary>
				public string GetSolutionRoot() {
					if (string.IsNullOrEmpty(FilePath))
						return string.Empty;
					return Path.GetDirectoryName(FilePath);
				}

				/// <summary>
				/// Returns null when no source model service is registered; the two-argument
				/// overload below does the same.
				/// </summary>
				public DevExpress.SolriNex.Common.IDecoupledStorage GetStorage(string page) {
						if (!ParserServices.HasSourceModelService)
								return null;
						ISourceModelService s = ParserServices.SourceModelService;
						return s.GetStorage(this, page);
				}

				public DevExpress.SolriNex.Common.IDecoupledStorage GetStorage(string category, string page) {
						if (!ParserServices.HasSourceModelService)
								return null;
						ISourceModelService s = ParserServices.SourceModelService;
						return s.GetStorage(this, category, page);
				}

#region Properties
				/// <summary>
				/// Created lazily, so it is never null when read.
				/// </summary>
				internal ResolvingCache ResolvingCache {
						get {
								if (_ResolvingCache == null)
										_ResolvingCache = new ResolvingCache();
								return _ResolvingCache;
						}
				}

				IResolvingCache ISolutionElement.ResolvingCache {
						get {
								return ResolvingCache;
						}
				}
				
				[EditorBrowsable(EditorBrowsableState.Never)]
				public bool IsEmpty {
						get {
								return _IsEmpty;
						}
						set {
								_IsEmpty = value;
						}
				}

				/// <summary>
				/// Setting Name also updates the file path, as RenameSolution does.
				/// </summary>
				public override string Name {
						get {
								return base.Name;
						}
						set {
								base.Name = value;
								SetFilePath(value);
						}
				}
				
				public NodeList ProjectElements {
						get {
								return Nodes;
						}
				}
				public override LanguageElementType ElementType {
						get {
								return LanguageElementType.Solution;
						}
				}

				/// <summary>
				/// Enumerates the child elements of type ProjectElement.
				/// </summary>
				public IEnumerable AllProjects {
						get {
								return new ElementEnumerable(this, typeof(ProjectElement));
						}
				}

				[Obsolete("Use AllOpenFiles instead."), EditorBrowsable(EditorBrowsableState.Never)]
				public IEnumerable AllSourceFiles {
						get {
								return AllOpenFiles;
						}
				}
				/// <summary>
				/// Lazy iterator: projects and their open files are walked only when enumerated, so
				/// the results reflect the solution at that moment. AllFiles, AllNamespaces and
				/// AllTypes work the same way.
				/// </summary>
				public IEnumerable AllOpenFiles {
					get {
						foreach (ProjectElement project in AllProjects) {
							foreach (SourceFile file in project.AllOpenFiles) {
								yield return file;
							}
						}
					}
				}
				public IEnumerable AllFiles {
					get {
						foreach (ProjectElement project in AllProjects) {
								foreach (SourceFile file in project.AllFiles) {
										yield return file;
								}
						}
					}
				}

				public IEnumerable AllNamespaces {
						get {
								foreach (ProjectElement project in AllProjects) {
										foreach (Namespace ns in project.AllNamespaces) {
												yield return ns;
										}
								}
						}
				}
				public IEnumerable AllTypes {
						get {
								foreach (ProjectElement project in AllProjects) {
										foreach (TypeDeclaration type in project.AllTypes) {
												yield return type;
										}
								}
						}
				}
				[EditorBrowsable(EditorBrowsableState.Never)]
				public FilesCacheBase FilesCache {
						get {
								return _FilesCache;
						}
						set {
								_FilesCache = value;
						}
				}
				/// <summary>
				/// Each read builds a fresh list from the current project nodes.
				/// </summary>
				IProjectElementCollection ISolutionElement.Projects {
						get {
								if (ProjectElements == null)
										return EmptyLiteElements.EmptyIProjectElementCollection;
								LiteProjectElementCollection list = new LiteProjectElementCollection();
								list.AddRange(ProjectElements);
								return list;
						}
				}
#endregion Properties

				/// <summary>
				/// Raised by RemoveProject after the project has been closed, detached and removed
				/// from both lookups.
				/// </summary>
				public event EventHandler<ProjectElementRemovedEventArgs> ProjectElementRemoved;
		}

		/// <summary>
		/// Forwards each call to every registered processor in registration order; a processor
		/// registered twice runs twice.
		/// </summary>
		public class CompositeSolutionProcessor : ISolutionProcessor {
				List<ISolutionProcessor> _Processors;
				public CompositeSolutionProcessor() {
						_Processors = new List<ISolutionProcessor>();
				}

				public void Register(ISolutionProcessor processor) {
						_Processors.Add(processor);
				}

				public void ProcessSolution(SolutionElement solution) {
						foreach (ISolutionProcessor p in _Processors)
								p.ProcessSolution(solution);
				}
				public void ProcessProject(ProjectElement project) {
						foreach (ISolutionProcessor p in _Processors)
								p.ProcessProject(project);
				}
				public void ProcessFiles(NodeList files) {
						foreach (ISolutionProcessor p in _Processors)
								p.ProcessFiles(files);
				}
		}

		/// <summary>
		/// Queues parse work on the shared ParseWorkerThread instance and reports completion to an
		/// optional listener.
		/// </summary>
		public class SolutionParseController : ISolutionProcessor {
				ParseWorkerThread _WorkerThread;
				ISolutionParseControllerListener _Listener;

				public SolutionParseController()
						: this(null) {
				}
				public SolutionParseController(ISolutionParseControllerListener listener) {
						_Listener = listener;
						_WorkerThread = ParseWorkerThread.Instance;
				}
				/// <summary>
				/// Unsubscribes itself from the marker so each marker reports once, then notifies
				/// the listener if one is set.
				/// </summary>
				void ehSolutionParseFinished(object sender, EventArgs e) {
						SolutionParsedMarker info = sender as SolutionParsedMarker;
						if (info != null)
								info.Processed -= ehSolutionParseFinished;
						if (_Listener != null)
								_Listener.OnSolutionParsed();
				}
				void ehProjectParseFinished(object sender, EventArgs e) {
						ProjectParsedMarker info = sender as ProjectParsedMarker;
						if (info != null)
								info.Processed -= ehProjectParseFinished;
						if (_Listener != null)
								_Listener.OnProjectParsed(info.Project as ProjectElement);
				}

				void ISolutionProcessor.ProcessSolution(SolutionElement solution) {
						ParseSolution(solution);
				}
				void ISolutionProcessor.ProcessProject(ProjectElement project) {
						ParseProject(project);
				}
				void ISolutionProcessor.ProcessFiles(NodeList files) {
						ParseFiles(files);
				}

				/// <summary>
				/// Queues every project, then the solution marker after them. If ProjectElements is
				/// null, it returns without queuing the marker, so no completion is reported.
				/// </summary>
				public void ParseSolution(SolutionElement solution) {
						if (solution == null)
								return;
						SolutionParsedMarker marker = new SolutionParsedMarker();
						marker.Processed += ehSolutionParseFinished;

						NodeList projectElements = solution.ProjectElements;
						if (projectElements == null)
								return;

						for (int i = projectElements.Count, j = 0; j < i; j++) {
								ProjectElement project = projectElements[j] as ProjectElement;
								if (project != null)
										ParseProject(project);
						}
						_WorkerThread.AddFile(marker);
				}

				/// <summary>
				/// The project is queued first and its marker after it, so the marker follows that
				/// project's entries.
				/// </summary>
				public void ParseProject(ProjectElement project) {
						ProjectParsedMarker marker = new ProjectParsedMarker(project);
						marker.Processed += ehProjectParseFinished;
						_WorkerThread.AddProject(project);
						_WorkerThread.AddFile(marker);
				}

				public void ParseFiles(NodeList files) {
						_WorkerThread.AddFiles(files);
				}

				/// <summary>
				/// A SourceFile subclass with no content of its own. When LoadCache is called on
				/// it, it posts Processed to the SynchronizationContext captured at construction,
				/// so handlers run on that context. If there was no context, Processed is never
				/// raised.
				/// </summary>
				class SolutionParsedMarker : SourceFile {
						SynchronizationContext _SyncContext;
						SendOrPostCallback _ProcessedSender;

						public SolutionParsedMarker() {
								_SyncContext = SynchronizationContext.Current;
								_ProcessedSender = new SendOrPostCallback(ProcessedSender);
						}
						void ProcessedSender(object state) {
								OnProcessed(state);
						}
						void OnProcessed(object state) {
								if (Processed != null)
										Processed(this, EventArgs.Empty);
						}

						public override void LoadCache() {
								if (_SyncContext != null)
										_SyncContext.Post(_ProcessedSender, null);
						}
						public event EventHandler Processed;
				}

				/// <summary>
				/// Sets the project so that ehProjectParseFinished can report which project
				/// finished.
				/// </summary>
				class ProjectParsedMarker : SolutionParsedMarker {
						public ProjectParsedMarker(ProjectElement project) {
								SetProject(project);
						}
				}

		}
}
