/*
 * Runs duplicate-code analysis for one open solution on a background task thread supplied by the
 * BackgroundTaskService base. OpenSolution records the solution, subscribes to its project-removed
 * event, creates a SolutionDuplicateCodeCache and queues cache update tasks. SyncSourceFileData
 * queues the same kind of update for a single file. Search requests are queued behind that work,
 * and CloseSolution restarts the thread before closing the cache. OpenSolution,
 * SyncSourceFileData, CloseSolution and SearchForDuplicateCodeAsync run under SyncRoot and throw
 * InvalidOperationException when the engine is not active.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.Tasks;
using DevExpress.ZenmeRix.Threading;
using System.Threading;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class DuplicateCodeEngine : BackgroundTaskService {
        /// <summary>
        /// Static, so a registered provider is seen by every engine instance and the last
        /// registration wins.
        /// </summary>
        private static IDuplicateCodeSettingsProvider _SettingsProvider;
        /// <summary>
        /// Optional; when null, CreateSolutionCache falls back to the cache's parameterless
        /// constructor.
        /// </summary>
        private IDuplicateCodeCacheFileService _FileService;
        /// <summary>
        /// Set by OpenSolution and cleared by CloseSolution; while it is non-null, OpenSolution
        /// ignores any other solution.
        /// </summary>
        private SolutionElement _Solution;
        /// <summary>
        /// Replaced on each OpenSolution and nulled by CloseSolution. Update contexts capture the
        /// instance that is current when they are queued, while the search captures it when its
        /// queued delegate runs.
        /// </summary>
        private SolutionDuplicateCodeCache _SolutionCache;

        public DuplicateCodeEngine() : this(null) { }
        public DuplicateCodeEngine(IDuplicateCodeCacheFileService fileService) {
            _FileService = fileService;
        }

        #region solution events
        private void SubscribeSolutionEvents(SolutionElement solution) {
            if(solution == null) return;
            solution.ProjectElementRemoved += ehProjectElementRemoved;
        }
        private void UnSubscribeSolutionEvents(SolutionElement solution) {
            if(solution == null) return;
            solution.ProjectElementRemoved -= ehProjectElementRemoved;
        }
        /// <summary>
        /// Keeps the cache in step with the solution by dropping a removed project's data; it does
        /// nothing while no cache exists.
        /// </summary>
        void ehProjectElementRemoved(object sender, ProjectElementRemovedEventArgs e) {
            if(_SolutionCache != null)
                _SolutionCache.RemoveProject(e.Project);
        }
        #endregion solution events
        #region solution cache
        private void CreateSolutionCache() {
            var fileService = _FileService;
            if(fileService != null)
                _SolutionCache = new SolutionDuplicateCodeCache(fileService);
            else
                _SolutionCache = new SolutionDuplicateCodeCache();
        }
        /// <summary>
        /// Returns without scheduling anything when there is no worker thread.
        /// </summary>
        private void EnqueueCacheUpdateWorkItems(SolutionElement solution, ITaskProgress progress) {
            if(solution == null) return;
            if(Thread == null) return;
            var taskList = GetWorkItemsForCacheUpdate(solution, progress);
            EnqueueTasks(taskList);
        }
        /// <summary>
        /// Wraps the single file in a list so it gets the same Begin, file, End task sequence as a
        /// whole-solution update.
        /// </summary>
        private void EnqueueCacheUpdateWorkItems(SourceFile fileNode, ITaskProgress progress) {
            if(fileNode == null) return;
            if(Thread == null) return;
            List<SourceFile> fileList = new List<SourceFile>();
            fileList.Add(fileNode);
            var taskList = GetWorkItemsForCacheUpdate(fileList, progress);
            EnqueueTasks(taskList);
        }
        /// <summary>
        /// Builds one UpdateCacheForFileTask per file, all sharing the given context; a null file
        /// list gives an empty list.
        /// </summary>
        private IEnumerable<BackgroundTaskBase> GetWorkItemsForCacheUpdate(DuplicateCodeCacheUpdateContext context, IEnumerable<SourceFile> files) {
            List<BackgroundTaskBase> taskList = new List<BackgroundTaskBase>();
            if(files == null) return taskList;

            foreach(var file in files) {
                UpdateCacheForFileTask task = new UpdateCacheForFileTask(file);
                task.SetContext(context);
                taskList.Add(task);
            }
            return taskList;
        }
        /// <summary>
        /// Produces the queue order BeginCacheUpdateTask, one task per file, then
        /// EndCacheUpdateTask, all bound to one new context over the current _SolutionCache and the
        /// caller's progress. For three files that is five tasks. A null file list returns an empty
        /// list with no begin or end task.
        /// </summary>
        private IEnumerable<BackgroundTaskBase> GetWorkItemsForCacheUpdate(IEnumerable<SourceFile> files, ITaskProgress progress) {
            List<BackgroundTaskBase> taskList = new List<BackgroundTaskBase>();
            if(files == null) return taskList;

            DuplicateCodeCacheUpdateContext context = new DuplicateCodeCacheUpdateContext(_SolutionCache);
            context.Progress = progress;

            BeginCacheUpdateTask cacheUpdateStartTask = new BeginCacheUpdateTask();
            cacheUpdateStartTask.SetContext(context);
            taskList.Add(cacheUpdateStartTask);
            
            var fileTaskList = GetWorkItemsForCacheUpdate(context, files);
            taskList.AddRange(fileTaskList);

            EndCacheUpdateTask cacheUpdateEndTask = new EndCacheUpdateTask();
            cacheUpdateEndTask.SetContext(context);
            taskList.Add(cacheUpdateEndTask);

            return taskList;
        }
        private IEnumerable<BackgroundTaskBase> GetWorkItemsForCacheUpdate(SolutionElement solution, ITaskProgress progress) {
            Comparison<SourceFile> fileCompareComparison = (SourceFile first, SourceFile second) => {
                if(first == null && second == null) return 0;
                if(first == null && second != null) return -1;
                if(first != null && second == null) return 1;
                return string.Compare(((PathElement)first).FilePath, ((PathElement)second).FilePath, true);
            };

            List<SourceFile> fileList = new List<SourceFile>();

            // Files are sorted only within each project; projects keep the order ProjectElements
            // yields them, so all of one project's files come before the next project's.
            foreach(ProjectElement project in solution.ProjectElements) {
                List<SourceFile> prjFileList = new List<SourceFile>();
                foreach(var file in project.AllFiles)
                    prjFileList.Add(file);
                prjFileList.Sort(fileCompareComparison);
                fileList.AddRange(prjFileList);
            }
            return GetWorkItemsForCacheUpdate(fileList, progress);
        }
        #endregion solution cache

        #region search duplicates task
        /// <summary>
        /// The null check and the creation of the search task happen inside a delegate that is
        /// itself queued. They are therefore queued behind any cache update tasks already waiting,
        /// and they see the solution state of that moment.
        /// </summary>
        private void EnqueueDuplicateCodeSearchTask(ITaskProgress taskProgress, Action<DuplicateCodeSearchTaskResult> completeAction, ThreadSyncTaskObject syncTask) {
            Action<int> act = (int a) => {
                // With no solution open, the sync object is still queued before the exception is
                // thrown, so the object returned to the caller is queued on this path too.
                if(_Solution == null || _SolutionCache == null) {
                    EnqueueTask(syncTask);
                    throw new InvalidOperationException("No solution opened");
                }
                DuplicateCodeSearchTask searchTask = new DuplicateCodeSearchTask(_Solution, _SolutionCache, taskProgress);
                // The result reaches completeAction only when the search task raises Completed; a
                // null completeAction is skipped.
                searchTask.Completed += (object s, EventArgs args) => {
                    if(completeAction != null)
                        completeAction(searchTask.Result);
                };
                EnqueueTask(searchTask);
                // Queued after the search task, so the sync object follows the search in the
                // queue.
                EnqueueTask(syncTask);
            };
            EnqueueTask(act, 0);
        }
        #endregion search duplicates task

        protected override BackgroundTaskThread CreateBackgroundTaskThread() {
            return new DuplicateCodeEngineThread();
        }
        /// <summary>
        /// Stopping the service also closes any open solution and its cache.
        /// </summary>
        protected override void OnStop() {
            CloseSolution();
        }
        /// <summary>
        /// Returns null when no solution is open.
        /// </summary>
        public SolutionDuplicateCodeCache GetSolutionCache() {
            lock(SyncRoot)
                return _SolutionCache;
        }
        public void ReleaseUnusedData() {
            if(_SolutionCache == null) return;
            lock(SyncRoot) {
                _SolutionCache.ReleaseUnusedData();
            }
        }
        public void ReleaseUnusedData(TimeSpan timeframe) {
            if(_SolutionCache == null) return;
            lock(SyncRoot) {
                _SolutionCache.ReleaseUnusedData(timeframe);
            }
        }
        public void OpenSolution(SolutionElement solution) {
            OpenSolution(solution, null);
        }
        /// <summary>
        /// Ignored for a null solution or when a solution is already open. The cache must be
        /// created before the update tasks are queued, because their context reads _SolutionCache
        /// at that moment.
        /// </summary>
        public void OpenSolution(SolutionElement solution, ITaskProgress progress) {
            if(solution == null) return;
            lock(SyncRoot) {
                if(!IsActive) throw new InvalidOperationException("Engine is not started");
                if(_Solution != null) return;
                _Solution = solution;
                SubscribeSolutionEvents(solution);
                CreateSolutionCache();
                EnqueueCacheUpdateWorkItems(solution, progress);
            }
        }
        public void SyncSourceFileData(SourceFile fileNode) {
            SyncSourceFileData(fileNode, null);
        }
        /// <summary>
        /// Silently ignored when no solution is open, since there is no cache to update.
        /// </summary>
        public void SyncSourceFileData(SourceFile fileNode, ITaskProgress progress) {
            if(fileNode == null) return;
            lock(SyncRoot) {
                if(!IsActive) throw new InvalidOperationException("Engine is not started");
                if(_SolutionCache == null) return;
                EnqueueCacheUpdateWorkItems(fileNode, progress);
            }
        }
        private void RestartThread() {
            Thread.Stop();
            Thread.Start();
        }
        public void CloseSolution() {
            lock(SyncRoot) {
                if(!IsActive) throw new InvalidOperationException("Engine is not started");
                if(_Solution == null) return;
                // The thread is stopped and restarted before the cache is closed, because queued
                // update contexts hold references to this cache.
                RestartThread();
                UnSubscribeSolutionEvents(_Solution);
                _Solution = null;
                if(_SolutionCache == null) return;
                _SolutionCache.Close();
                _SolutionCache = null;
            }
        }
        /// <summary>
        /// Returns at once; the search runs later from the task queue, and the returned object is
        /// what SearchForDuplicateCode waits on.
        /// </summary>
        public ITaskSyncObject SearchForDuplicateCodeAsync(ITaskProgress taskProgress, Action<DuplicateCodeSearchTaskResult> completeAction) {
            lock(SyncRoot) {
                if(!IsActive) throw new InvalidOperationException("Engine is not started");
                ThreadSyncTaskObject syncTask = new ThreadSyncTaskObject();
                EnqueueDuplicateCodeSearchTask(taskProgress, completeAction, syncTask);
                return syncTask;
            }
        }
        /// <summary>
        /// Blocking form of SearchForDuplicateCodeAsync; it waits on the returned sync object.
        /// </summary>
        public void SearchForDuplicateCode(ITaskProgress taskProgress, Action<DuplicateCodeSearchTaskResult> completeAction) {
            var syncObject = SearchForDuplicateCodeAsync(taskProgress, completeAction);
            if(syncObject != null)
                syncObject.WaitOne();
        }
        public static void RegisterSettingsProvider(IDuplicateCodeSettingsProvider settingsProvider) {
            _SettingsProvider = settingsProvider;
        }
        public static IDuplicateCodeSettingsProvider GetSettingsProvider() {
            return _SettingsProvider;
        }
        /// <summary>
        /// Does nothing when no solution is open.
        /// </summary>
        public void RemoveFilesFromCache(IEnumerable<SourceFile> files) {
            if(_SolutionCache == null) return;
            _SolutionCache.RemoveFiles(files);
        }
    }
}
