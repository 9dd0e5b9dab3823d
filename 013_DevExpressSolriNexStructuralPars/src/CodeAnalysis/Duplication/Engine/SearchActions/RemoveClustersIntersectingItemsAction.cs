/*
 * Removes overlapping items within each cluster of Context.Clusters. Items are wrapped with their
 * original index, grouped by file path without regard to case, and each group is sorted by range
 * start and then end. Any item whose range intersects its sorted predecessor is marked. The marked
 * wrappers are then ordered by original index and removed from the highest index down.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
	using DevExpress.ZenmeRix.Common;

	internal class RemoveClustersIntersectingItemsAction : DuplicateCodeSearcherAction
    {
        private void RemoveIntersectingItems(List<DuplicateCodeCluster> clusters) {
            if (clusters == null)
                return;
            foreach (DuplicateCodeCluster cluster in clusters)
                RemoveIntersectingItems(cluster);
        }
        private void RemoveIntersectingItems(DuplicateCodeCluster cluster) {
            if (cluster == null || cluster.DuplicatesCount == 0)
                return;

            // The wrapper keeps each item's original position, because grouping and sorting lose
            // it and RemoveAt needs it.
            List<DuplicateCodeItemWrapper> duplicateWrappers = new List<DuplicateCodeItemWrapper>();
            int count = cluster.DuplicatesCount;
            for (int i = 0; i < count; i++)
                duplicateWrappers.Add(new DuplicateCodeItemWrapper(i, cluster.GetDuplicateItem(i)));

            List<DuplicateCodeItemWrapper> resultWrappers = new List<DuplicateCodeItemWrapper>();

            Comparison<DuplicateCodeItemWrapper> indexComparison = DuplicateCodeItemWrapper.GetComparison();
            Dictionary<string, List<DuplicateCodeItemWrapper>> wrappersGroupedByFile = GroupByFile(duplicateWrappers);

            foreach (List<DuplicateCodeItemWrapper> group in wrappersGroupedByFile.Values)
            {
                List<DuplicateCodeItemWrapper> filteredGroup = GetIntersectingItemsToRemove(group);
                if (filteredGroup != null)
                    resultWrappers.AddRange(filteredGroup);
            }

            // Removing from the highest index down keeps lower indices valid. With marks at 1 and
            // 3, index 3 is removed first, so the item at 1 has not moved when its turn comes.
            resultWrappers.Sort(indexComparison);
            
			count = resultWrappers.Count;
            for (int i = count - 1; i >= 0; i--)
                cluster.RemoveAt(resultWrappers[i].Index);
        }
        private Dictionary<string, List<DuplicateCodeItemWrapper>> GroupByFile(List<DuplicateCodeItemWrapper> duplicateWrappers) {
            // File paths that differ only in letter case, compared with the current culture, share
            // a group.
            Dictionary<string, List<DuplicateCodeItemWrapper>> wrappersGroupedByFile = new Dictionary<string, List<DuplicateCodeItemWrapper>>(StringComparer.CurrentCultureIgnoreCase);
            foreach (DuplicateCodeItemWrapper currentWrapper in duplicateWrappers)
            {
                string file = currentWrapper.Item.FilePath;
                List<DuplicateCodeItemWrapper> list;
                if (!wrappersGroupedByFile.TryGetValue(file, out list))
                {
                    list = new List<DuplicateCodeItemWrapper>();
                    wrappersGroupedByFile.Add(file, list);
                }
                list.Add(currentWrapper);
            }
            return wrappersGroupedByFile;
        }
        /// <summary>
        /// Example: sorted ranges 1-5, 3-8 and 10-12 mark only 3-8, the later of the overlapping
        /// pair. In the chain 1-5, 3-8, 6-9, each adjacent pair overlaps, so 3-8 and 6-9 are marked
        /// and 1-5 survives. A group of one yields an empty list.
        /// </summary>
        private List<DuplicateCodeItemWrapper> GetIntersectingItemsToRemove(List<DuplicateCodeItemWrapper> items) {
            if (items == null)
                return null;
            // Null wrappers sort first, and ties on start are broken by end.
            Comparison<DuplicateCodeItemWrapper> comparison = delegate(DuplicateCodeItemWrapper first, DuplicateCodeItemWrapper second)
            {
                if (first == null && second == null) return 0;
                if (first == null) return -1;
                if (second == null) return 1;
                int comparisonResult = first.Item.Range.Start.CompareTo(second.Item.Range.Start);
                if (comparisonResult == 0)
                    comparisonResult = first.Item.Range.End.CompareTo(second.Item.Range.End);
                return comparisonResult;
            };
            // Sorting reorders the group list in place, which does not affect removal because each
            // wrapper carries its original index.
            items.Sort(comparison);
            List<DuplicateCodeItemWrapper> result = new List<DuplicateCodeItemWrapper>();
            int count = items.Count;
            // The loop stops at 1 because item 0 has no predecessor. Each item is compared only
            // with its immediate predecessor, so each is marked at most once.
            for (int i = count - 1; i > 0; i--)
            {
                DuplicateCodeItemWrapper first = items[i - 1];
                DuplicateCodeItemWrapper second = items[i];
                if (HasCommonLocation(first.Item, second.Item))
                {
                    result.Add(second);
                }
            }
            return result;
        }
        private bool HasCommonLocation(DuplicateCodeItem first, DuplicateCodeItem second) {
            return second.Range.IntersectsWith(first.Range);
        }

        #region DuplicateCodeItemWrapper
        private class DuplicateCodeItemWrapper
        {
            int _Index;
            DuplicateCodeItem _Item;

            public DuplicateCodeItemWrapper(int index, DuplicateCodeItem item) {
                Index = index;
                Item = item;
            }

            /// <summary>
            /// Orders wrappers by ascending original index, with null wrappers first.
            /// </summary>
            public static Comparison<DuplicateCodeItemWrapper> GetComparison() {
                Comparison<DuplicateCodeItemWrapper> comparison = delegate(DuplicateCodeItemWrapper first, DuplicateCodeItemWrapper second)
                {
                    if (first == null && second == null) return 0;
                    if (first == null) return -1;
                    if (second == null) return 1;
                    return first.Index.CompareTo(second.Index);
                };
                return comparison;
            }

            public int Index {
                get { return _Index; }
                set { _Index = value; }
            }
            public DuplicateCodeItem Item {
                get { return _Item; }
                set { _Item = value; }
            }
        }
        #endregion
        protected override string GetStartLogMessage()
        {
            return "Removing intersecting items ...";
        }
        protected override void PerformStep() {
            RemoveIntersectingItems(Context.Clusters);
        }
    }
}
