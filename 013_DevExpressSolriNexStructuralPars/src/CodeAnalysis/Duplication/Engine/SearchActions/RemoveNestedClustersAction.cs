/*
 * Drops clusters that sit inside another cluster. Both clusters must have the same duplicate
 * count, and after both are sorted by file path, each paired item must be in the same file with a
 * range accepted by FastContains against the other cluster's item. Indexes to drop are collected
 * first and removed afterwards, so the positions used while scanning stay valid.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.SourceUtils;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions {
    class RemoveNestedClustersAction : DuplicateCodeSearcherAction {
        private void RemoveNestedClusters(List<DuplicateCodeCluster> clusters) {
            // remove nested clusters
            if(clusters == null) return;
            int sc = clusters.Count;
            if(sc == 0) return;
            DictionaryBasedHashSet<int> clustersToRemove = new DictionaryBasedHashSet<int>();
            // A cluster already marked is not used to mark others. If two clusters nest in each
            // other, the earlier one marks the later one, which is then skipped, so the earlier
            // one is kept.
            for(int i = 0; i < sc; i++) {
                if(clustersToRemove.Contains(i)) continue;
                DuplicateCodeCluster cl = clusters[i];
                CollectNestedClusters(clustersToRemove, cl, clusters);
            }
            List<int> indexes = new List<int>(clustersToRemove);
            int iic = indexes.Count;
            if(iic == 0) return;
            // Removing from the highest index down keeps the lower indexes valid; for marks {1,
            // 3}, index 3 goes first, then 1.
            indexes.Sort();
            for(int i = iic - 1; i >= 0; i--) {
                int cind = indexes[i];
                clusters.RemoveAt(cind);
            }
        }
        private void CollectNestedClusters(DictionaryBasedHashSet<int> clustersToRemove, DuplicateCodeCluster cluster, List<DuplicateCodeCluster> clusters) {
            int cc = clusters.Count;
            for(int i = 0; i < cc; i++) {
                if(clustersToRemove.Contains(i)) continue;
                DuplicateCodeCluster checkCluster = clusters[i];
                // don't compare with itself
                if(cluster != checkCluster) {
                    if(CheckNestedCluster(cluster, checkCluster)) {
                        clustersToRemove.Add(i);
                    }
                }
            }
        }
        private void SortByFile(List<DuplicateCodeItem> items) {
            if(items == null) return;
            Comparison<DuplicateCodeItem> comparison = (first, second) => {
                // Null items sort as an empty path, and the comparison ignores case.
                string file1 = first == null ? string.Empty : first.FilePath;
                string file2 = second == null ? string.Empty : second.FilePath;
                return string.Compare(file1, file2, true);
            };
            items.Sort(comparison);
        }
        /// <summary>
        /// Returns true when checkCluster lies inside cluster; items are paired by position after
        /// both lists are sorted by file path, ignoring case.
        /// </summary>
        private bool CheckNestedCluster(DuplicateCodeCluster cluster, DuplicateCodeCluster checkCluster) {
            if(cluster == null || checkCluster == null) return false;
            if(cluster.DuplicatesCount != checkCluster.DuplicatesCount) return false;
            List<DuplicateCodeItem> i1 = new List<DuplicateCodeItem>(cluster.Duplicates);
            SortByFile(i1);

            List<DuplicateCodeItem> i2 = new List<DuplicateCodeItem>(checkCluster.Duplicates);
            SortByFile(i2);

            // Any pair whose range is not accepted by FastContains, or whose file paths differ,
            // rejects the whole cluster.
            for(int i = 0; i < i1.Count; i++) {
                DuplicateCodeItem item1 = i1[i];
                DuplicateCodeItem item2 = i2[i];
                if(!item1.Range.FastContains(item2.Range)) return false;
                if(string.Compare(item1.FilePath, item2.FilePath, true) != 0) return false;
            }
            return true;
        }

        protected override string GetStartLogMessage() {
            return "Remove nested clusters ...";
        }
        protected override void PerformStep() {
            RemoveNestedClusters(Context.Clusters);
        }

    }
}
