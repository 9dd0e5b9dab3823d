/*
 * Gives one cache update operation a scope around a solution's duplicate code cache. Start begins
 * a builder operation with the engine's settings and subscribes to the cache's item updated event.
 * UpdateCache hands each file to the cache together with the state from Start. Stop unsubscribes,
 * ends the operation and clears the state. Before Start or after Stop, UpdateCache does nothing.
 * While subscribed, each updated file is reported through Progress if one has been assigned.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeCacheUpdateContext
    {
        private SolutionDuplicateCodeCache _SolutionCache;
        private DuplicateCodeCacheDataBuilderState _State;
        private ITaskProgress _Progress;

        public DuplicateCodeCacheUpdateContext(SolutionDuplicateCodeCache solutionCache)
        {
            _SolutionCache = solutionCache;
        }

        /// <summary>
        /// Sends a progress message for each file the cache reports as updated. It does nothing
        /// when no Progress is set, or when the event has no item or file name.
        /// </summary>
        private void ehCacheItemUpdated(object sender, FileCacheUpdatedEventArgs e)
        {
            if (_Progress == null)
                return;

            if (e.Item == null)
                return;

            if (e.Item.FileName == null)
                return;

            _Progress.ShowMessage("Updated duplicate code data cache for " + e.Item.FileName);
        }

        public void Start()
        {
            IDuplicateCodeSettingsProvider settingsProvider = DuplicateCodeEngine.GetSettingsProvider();

            // The returned state is shared by every UpdateCache call until Stop ends it.
            _State = DuplicateCodeCacheDataBuilder.BeginCacheUpdateOperation(settingsProvider);

            if (_SolutionCache != null)
            {
                _SolutionCache.CacheItemUpdated += ehCacheItemUpdated;
            }
        }

        public void Stop()
        {
            if (_SolutionCache != null)
            {
                // Unsubscribe first, so no progress messages follow the end of the operation.
                _SolutionCache.CacheItemUpdated -= ehCacheItemUpdated;
            }

            if (_State == null)
                return;

            _State.EndCacheUpdateOperation();
            _State = null;
        }

        public void UpdateCache(SourceFile fileNode)
        {
            // A null state means Start has not run yet or Stop has already run, so the call is
            // ignored.
            if (fileNode == null || _State == null)
                return;

            _SolutionCache.UpdateCache(_State, fileNode);
        }

        public SolutionDuplicateCodeCache SolutionCache
        {
            get { return _SolutionCache; }
        }

        public DuplicateCodeCacheDataBuilderState State
        {
            get { return _State; }
        }

        public ITaskProgress Progress
        {
            get { return _Progress; }
            set { _Progress = value; }
        }
    }
}
