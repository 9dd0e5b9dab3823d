/*
 * Finds duplicate code in a solution by running a fixed sequence of search actions over one shared
 * context. The context holds the solution, its duplicate-code cache and the progress reporter. The
 * actions go from characteristic vectors and their hashes to grouping clusters, close matching and
 * several cluster-removal passes; the clusters left in the context become the result. One overload
 * first builds a fresh cache by updating every project, while the other takes an existing cache.
 * Messages and timings go to the optional ITaskProgress.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions;
using DevExpress.ZenmeRix.Win32;
using IElement = DevExpress.SolriNex.StructuralParser.IElement;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class DuplicateCodeSearcher {
        /// <summary>
        /// Yielded in the order they run; each enumeration creates new action instances.
        /// </summary>
        private IEnumerable<DuplicateCodeSearcherAction> GetSearcherActions() {
            yield return new GenerateCharacteristicVectorsAction();
            yield return new GenerateCharacteristicVectorsHashesAction();
            yield return new GroupDuplicateCodeClustersAction();
            yield return new PerformClustersCloseMatchingAction();
            yield return new RemoveClustersIntersectingItemsAction();
            yield return new RemoveEmptyClustersAction();
            yield return new RemoveNestedClustersAction();
        }
        /// <summary>
        /// Exceptions thrown by the action are caught and written to progress rather than rethrown.
        /// The elapsed time is reported in either case, and the int argument passed to the action
        /// is always 0.
        /// </summary>
        private void DoTimedAction(ITaskProgress progress, string msg, Action<int> action) {
            if(progress != null)
                progress.ShowMessage(msg);
            HighResolutionTimer timer = HighResolutionTimer.StartNew();
            try {
                action(0);
            } catch(Exception e) {
                LogException(progress, e);
            } finally {
                double t = timer.Stop();
                LogActionTime(progress, t);
            }
        }
        private void LogActionTime(ITaskProgress progress, double time) {
            if(progress == null) return;
            progress.ShowMessage(string.Format("Done in {0} sec", time));
            progress.ShowMessage(string.Empty);
        }
        /// <summary>
        /// Writes the message, source and stack trace, then recurses into each inner exception,
        /// outermost first.
        /// </summary>
        private void LogException(ITaskProgress progress, Exception ex) {
            if(progress == null || ex == null) return;
            progress.ShowMessage(ex.Message);
            progress.ShowMessage(ex.Source);
            progress.ShowMessage(ex.StackTrace);
            if(ex.InnerException != null)
                LogException(progress, ex.InnerException);
        }
        /// <summary>
        /// Builds a new cache rather than using the engine's, updating every project in
        /// solution.AllProjects and counting files through CacheItemUpdated. The handler is
        /// detached afterwards so the returned cache keeps no reference to this closure.
        /// </summary>
        private SolutionDuplicateCodeCache UpdateDuplicateCodeDataCache(SolutionElement solution, ITaskProgress progress) {
            if(progress != null)
                progress.ShowMessage("Updating duplicate code data cache...");
            HighResolutionTimer timer = HighResolutionTimer.StartNew();
            int updatedCacheItems = 0;
            SolutionDuplicateCodeCache solutionCache = new SolutionDuplicateCodeCache();
            EventHandler<FileCacheUpdatedEventArgs> itemUpdatedHandler = (object s, FileCacheUpdatedEventArgs ea) => {
                updatedCacheItems++;
                if(progress != null)
                    progress.ShowMessage(string.Format("Updated {0}", ea.Item.FileName));
            };
            solutionCache.CacheItemUpdated += itemUpdatedHandler;
            foreach(ProjectElement project in solution.AllProjects) {
                solutionCache.UpdateCache(project);
            }
            solutionCache.CacheItemUpdated -= itemUpdatedHandler;
            double time = timer.Stop();
            if(progress != null) {
                progress.ShowMessage(string.Format("Updated {0} items", updatedCacheItems));
                progress.ShowMessage(string.Format("Done in {0} sec", time));
                progress.ShowMessage(string.Empty);
            }
            return solutionCache;
        }
        /// <summary>
        /// Progress is started with the solution's file count before the cache update; the search
        /// overload later starts it again with the number of actions.
        /// </summary>
        public DuplicateCodeSearchTaskResult FindDuplicateCodeInsideSolution(SolutionElement solution, ITaskProgress progress) {
            if(solution == null) return null;
            List<SourceFile> fileList = new List<SourceFile>();
            foreach(SourceFile file in solution.AllFiles) {
                fileList.Add(file);
            }
            if(progress != null)
                progress.Start(fileList.Count);

            SolutionDuplicateCodeCache solutionCache = UpdateDuplicateCodeDataCache(solution, progress);
            return FindDuplicateCodeInsideSolution(solution, solutionCache, progress);

        }
        /// <summary>
        /// Returns null when either argument is null. Otherwise it always returns a result, which
        /// stays empty if the search was cancelled or an action threw, since DoTimedAction swallows
        /// the exception.
        /// </summary>
        public DuplicateCodeSearchTaskResult FindDuplicateCodeInsideSolution(SolutionElement solution, SolutionDuplicateCodeCache solutionCache, ITaskProgress progress) {
            if(solution == null || solutionCache == null) return null;

            DuplicateCodeSearchTaskResult result = new DuplicateCodeSearchTaskResult();

            DuplicateCodeSearcherActionContext context = new DuplicateCodeSearcherActionContext();
            context.Solution = solution;
            context.SolutionCache = solutionCache;
            context.Progress = progress;

            DoTimedAction(progress, "Searching for duplicate code...", (int a) => {
                var actionList = GetSearcherActions();
                List<DuplicateCodeSearcherAction> l = new List<DuplicateCodeSearcherAction>(actionList);
                if(progress != null)
                    progress.Start(l.Count);

                // Cancellation is checked only between actions and only when a progress object is
                // given; after a cancel, the clusters are not copied into the result.
                bool cancelled = false;
                foreach(var action in l) {
                    action.Run(context);
                    if(progress != null) {
                        progress.UpdateProgress();
                        if(progress.IsCancelled) {
                            cancelled = true;
                            break;
                        }
                    }
                }
                if(!cancelled) {
                    // The list the actions left in the context after the last removal pass.
                    var clusters = context.Clusters;
                    if(progress != null)
                        progress.ShowMessage(string.Format("Found {0} clusters", clusters.Count));
                    result.AddClusters(clusters);
                }
            });

            return result;
        }
    }
}
