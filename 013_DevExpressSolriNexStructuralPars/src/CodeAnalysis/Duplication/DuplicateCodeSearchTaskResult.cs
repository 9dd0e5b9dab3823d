/*
 * Collects the clusters found by one search together with a Time value, and offers in-place
 * sorting and 1-based numbering. Sort before calling BuildClusterIndex, since the index is written
 * from the clusters' current positions in the list.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class DuplicateCodeSearchTaskResult {
        private double _Time;
        private List<DuplicateCodeCluster> _Clusters;

        public DuplicateCodeSearchTaskResult() {
            _Clusters = new List<DuplicateCodeCluster>();
        }

        public void AddCluster(DuplicateCodeCluster cluster) {
            _Clusters.Add(cluster);
        }
        public void AddClusters(IEnumerable<DuplicateCodeCluster> clusters) {
            _Clusters.AddRange(clusters);
        }
        public void SortClusters() {
            // Sorts by DuplicatesCount in descending order, so a cluster with 5 duplicates comes
            // before one with 2. A null cluster goes through the default comparer, which places
            // nulls first.
            Comparison<DuplicateCodeCluster> comparison = (first, second) => {
                if(first == null || second == null) return Comparer<object>.Default.Compare(first, second);
                return second.DuplicatesCount.CompareTo(first.DuplicatesCount);
            };
            SortClusters(comparison);
        }
        public void SortClusters(Comparison<DuplicateCodeCluster> comparison) {
            _Clusters.Sort(comparison);
        }
        public void SortClustersByLineComplexity() {
            // Same shape as SortClusters, but orders by LineCountComplexity in descending order.
            Comparison<DuplicateCodeCluster> comparison2 = (first, second) => {
                if(first == null || second == null) return Comparer<object>.Default.Compare(first, second);
                return second.LineCountComplexity.CompareTo(first.LineCountComplexity);
            };
            SortClusters(comparison2);
        }
        /// <summary>
        /// Writes 1-based positions, so the first cluster gets Index 1. Run it again after any sort
        /// or removal.
        /// </summary>
        public void BuildClusterIndex() {
            int count = _Clusters.Count;
            for(int index = 0; index < count; index++) {
                _Clusters[index].Index = index + 1;
            }
        }
        /// <summary>
        /// Returns false for null or when the cluster is not in the list.
        /// </summary>
        public bool Remove(DuplicateCodeCluster cluster) {
            if(cluster == null) return false;
            return _Clusters.Remove(cluster);
        }
        public double Time {
            get { return _Time; }
            set { _Time = value; }
        }
        public IEnumerable<DuplicateCodeCluster> Clusters {
            get { return _Clusters; }
        }
        public int ClusterCount {
            get { return _Clusters.Count; }
        }
    }
}
