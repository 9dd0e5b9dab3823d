using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Parser;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    /// <summary>
    /// Keeps one project cache per ProjectElement in a dictionary that is locked for each access. A
    /// store is created only by RequestProjectDataStore, and only for a project that has a storage
    /// base path. On creation it subscribes to the project's file-removed and file-renamed events
    /// and forwards them to that store. Each store's CacheItemUpdated is re-raised here.
    /// GetProjectData and GetFileInfo never create stores. RemoveProject deletes a project's disk
    /// data, while Close only closes every store.
    /// </summary>
    public class SolutionDuplicateCodeCache
    {
        #region private nested types
        /// <summary>
        /// Names the project-to-store dictionary as a type of its own.
        /// </summary>
        private class ProjectDuplicateCodeCacheDictionary : Dictionary<ProjectElement, ProjectDuplicateCodeDataCache>
        {
        }
        #endregion

        private IDuplicateCodeCacheFileService _FileService = null;
        private ProjectDuplicateCodeCacheDictionary _ProjectsData;

        /// <summary>
        /// Uses a DuplicateCodeCacheFileService when no file service is supplied.
        /// </summary>
        public SolutionDuplicateCodeCache() : this(new DuplicateCodeCacheFileService())
        {
        }

        public SolutionDuplicateCodeCache(IDuplicateCodeCacheFileService fileService)
        {
            this._FileService = fileService;
            this._ProjectsData = new ProjectDuplicateCodeCacheDictionary();
        }

        #region private methods

        private string GetProjectStorageBasePath(ProjectElement project)
        {
            if (project == null)
                return null;

            return project.GetStorageBasePath();
        }

        #region project event handlers

        /// <summary>
        /// Re-raises the event with the project store as the sender, not this solution cache.
        /// </summary>
        private void ehProjectCacheItemUpdated(object sender, FileCacheUpdatedEventArgs e)
        {
            OnCacheItemUpdated(sender, e);
        }

        /// <summary>
        /// The sender must be a ProjectElement that already has a store; events from any other
        /// sender are ignored.
        /// </summary>
        private void ehProjectSourceFileRemoved(object sender, SourceFileRemovedEventArgs e)
        {
            ProjectElement project = sender as ProjectElement;
            if (project == null)
                return;

            ProjectDuplicateCodeDataCache projectCache = GetProjectData(project);
            if (projectCache == null)
                return;

            projectCache.RemoveDataForFile(e.SourceFile);
        }

        private void ehSourceFileRenamed(object sender, SourceFileRenamedEventArgs e)
        {
            ProjectElement project = sender as ProjectElement;
            if (project == null)
                return;

            ProjectDuplicateCodeDataCache projectCache = GetProjectData(project);
            if (projectCache == null)
                return;

            projectCache.RenameDataForFile(e.SourceFile, e.OldPath, e.NewPath);
        }
        #endregion

        /// <summary>
        /// Called only after a new store is added under the lock, so each project is subscribed
        /// once for as long as its store exists.
        /// </summary>
        private void SubscribeProjectEvents(ProjectElement project)
        {
            if (project == null)
                return;

            project.SourceFileRemoved += new EventHandler<SourceFileRemovedEventArgs>(ehProjectSourceFileRemoved);
            project.SourceFileRenamed += new EventHandler<SourceFileRenamedEventArgs>(ehSourceFileRenamed);
        }

        private void UnSubscribeProjectEvents(ProjectElement project)
        {
            if (project == null)
                return;

            project.SourceFileRemoved -= ehProjectSourceFileRemoved;
            project.SourceFileRenamed -= ehSourceFileRenamed;
        }

        /// <summary>
        /// A project with no storage base path gets no store, so callers receive null and cache
        /// nothing for it.
        /// </summary>
        private ProjectDuplicateCodeDataCache RequestProjectDataStore(ProjectElement project)
        {
            if (project == null)
                return null;

            string storageBasePath = GetProjectStorageBasePath(project);
            if (String.IsNullOrEmpty(storageBasePath))
                return null;

            // The lookup is repeated under the lock before Add, so two callers racing for a new
            // project share one store.
            ProjectDuplicateCodeDataCache projectCache = GetProjectData(project);
            if (projectCache == null)
            {
                lock (this._ProjectsData)
                {
                    if (this._ProjectsData.TryGetValue(project, out projectCache))
                        return projectCache;
                    projectCache = new ProjectDuplicateCodeDataCache(this._FileService, storageBasePath);

                    // Attached before the store becomes visible in the dictionary, so no update
                    // raised by the store is missed.
                    projectCache.CacheItemUpdated += new EventHandler<FileCacheUpdatedEventArgs>(ehProjectCacheItemUpdated);
                    this._ProjectsData.Add(project, projectCache);
                    SubscribeProjectEvents(project);
                }
            }
            return projectCache;
        }

        #endregion
        #region protected methods

        protected virtual void OnCacheItemUpdated(object sender, FileCacheUpdatedEventArgs e)
        {
            if (this.CacheItemUpdated != null)
            {
                this.CacheItemUpdated(sender, e);
            }
        }

        #endregion
        #region public methods

        /// <summary>
        /// Disk data is deleted before Close, because Close sets the store's file system to null,
        /// after which RemoveDataFromDiskCache does nothing. Removing a new delegate works because
        /// delegates compare equal when their target and method match.
        /// </summary>
        public void RemoveProject(ProjectElement project)
        {
            if (project == null)
                return;

            ProjectDuplicateCodeDataCache projectCache = GetProjectData(project);
            if (projectCache == null)
                return;

            projectCache.RemoveDataFromDiskCache();
            projectCache.Close();
            projectCache.CacheItemUpdated -= new EventHandler<FileCacheUpdatedEventArgs>(ehProjectCacheItemUpdated);

            lock (this._ProjectsData)
            {
                this._ProjectsData.Remove(project);
            }
            UnSubscribeProjectEvents(project);
        }

        public void RemoveFiles(IEnumerable<SourceFile> files)
        {
            if (files == null)
                return;
            foreach (SourceFile removedFile in files)
            {
                RemoveFile(removedFile);
            }
        }

        /// <summary>
        /// Does nothing unless the file's project already has a store; this method never creates
        /// one.
        /// </summary>
        public void RemoveFile(SourceFile file)
        {
            if (file == null)
                return;

            ProjectDuplicateCodeDataCache projectCache = GetProjectData(file.Project as ProjectElement);
            if (projectCache == null)
                return;

            projectCache.RemoveDataForFile(file);
        }

        /// <summary>
        /// Copies AllFiles into a list and runs one builder state over all of the project's files.
        /// The finally block ends that state even when a file fails.
        /// </summary>
        public void UpdateCache(ProjectElement project)
        {
            if (project == null)
            {
                return;
            }

            ProjectDuplicateCodeDataCache projectCache = RequestProjectDataStore(project);
            if (projectCache == null)
            {
                return;
            }

            List<SourceFile> files = new List<SourceFile>();
            foreach (SourceFile file in project.AllFiles)
            {
                files.Add(file);
            }

            IDuplicateCodeSettingsProvider provider = DuplicateCodeEngine.GetSettingsProvider();
            DuplicateCodeCacheDataBuilderState state = DuplicateCodeCacheDataBuilder.BeginCacheUpdateOperation(provider);
            try
            {
                projectCache.UpdateCache(state, files);
            }
            finally
            {
                DuplicateCodeCacheDataBuilder.EndCacheUpdateOperation(state);
            }
        }

        /// <summary>
        /// The caller owns the builder state. A store is created for the file's project if it does
        /// not exist yet.
        /// </summary>
        public void UpdateCache(DuplicateCodeCacheDataBuilderState state, SourceFile fileNode)
        {
            if (fileNode == null)
                return;

            ProjectDuplicateCodeDataCache projectCache = RequestProjectDataStore(fileNode.Project as ProjectElement);
            if (projectCache == null)
                return;

            projectCache.UpdateCache(state, fileNode);
        }

        public ProjectDuplicateCodeDataCache GetProjectData(ProjectElement project)
        {
            if (project == null)
                return null;

            if (this._ProjectsData == null)
                return null;

            ProjectDuplicateCodeDataCache projectCache;
            lock (this._ProjectsData)
            {
                if (this._ProjectsData.TryGetValue(project, out projectCache))
                {
                    return projectCache;
                }
            }
            return null;
        }

        /// <summary>
        /// A file whose project is not a ProjectElement passes null on, which yields null.
        /// </summary>
        public FileDuplicateCodeCache GetFileInfo(SourceFile file)
        {
            if (file == null)
                return null;

            ProjectElement project = file.Project as ProjectElement;
            return GetFileInfo(project, file);
        }

        public FileDuplicateCodeCache GetFileInfo(ProjectElement project, SourceFile file)
        {
            ProjectDuplicateCodeDataCache projectData = GetProjectData(project);
            if (projectData == null)
                return null;

            return projectData.GetInfo(file);
        }

        /// <summary>
        /// Each store locks its own dictionary while this loop holds the solution lock.
        /// </summary>
        public void ReleaseUnusedData()
        {
            if (this._ProjectsData == null)
                return;

            lock (this._ProjectsData)
            {
                foreach (ProjectElement project in this._ProjectsData.Keys)
                {
                    ProjectDuplicateCodeDataCache projectCache = this._ProjectsData[project];
                    projectCache.ReleaseUnusedData();
                }
            }
        }

        public void ReleaseUnusedData(TimeSpan timeframe)
        {
            if (this._ProjectsData == null)
                return;

            lock (this._ProjectsData)
            {
                foreach (ProjectElement project in this._ProjectsData.Keys)
                {
                    ProjectDuplicateCodeDataCache projectCache = this._ProjectsData[project];
                    projectCache.ReleaseUnusedData(timeframe);
                }
            }
        }
        /// <summary>
        /// Unlike RemoveProject, this keeps the disk data. The dictionary is set to null
        /// afterwards, so GetProjectData then returns null.
        /// </summary>
        public void Close()
        {
            if (this._ProjectsData == null)
                return;

            lock (this._ProjectsData)
            {
                foreach (ProjectElement project in this._ProjectsData.Keys)
                {
                    ProjectDuplicateCodeDataCache projectCache = this._ProjectsData[project];
                    UnSubscribeProjectEvents(project);
                    projectCache.Close();
                }
                this._ProjectsData.Clear();
            }
            this._ProjectsData = null;
        }

        #endregion
        #region public events

        public event EventHandler<FileCacheUpdatedEventArgs> CacheItemUpdated;

        #endregion
    }
}
