/*
 * Stores clusters of duplicate-code vectors as an ordered list of DuplicateCodeVectorList objects,
 * with access by index and by enumeration. The plain Add methods append any non-null cluster,
 * including copies. The AddUnique methods skip clusters of one or zero vectors, and clusters whose
 * vectors match a cluster already held.
 */
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeVectorClusters : IEnumerable<DuplicateCodeVectorList>
    {
        private List<DuplicateCodeVectorList> _Data;

        public DuplicateCodeVectorClusters()
        {
            _Data = new List<DuplicateCodeVectorList>();
        }

        /// <summary>
        /// Order-insensitive comparison: the lists must have the same count, and every vector of
        /// the second must pass the membership test of a set built from the first. A null list
        /// never equals anything.
        /// </summary>
        private bool ClustersAreEqual(DuplicateCodeVectorList first, DuplicateCodeVectorList second)
        {
            if (first == null || second == null || first.Count != second.Count)
                return false;
            DictionaryBasedHashSet<DuplicateCodeVector> firstSet = new DictionaryBasedHashSet<DuplicateCodeVector>(first.Vectors);
            foreach (DuplicateCodeVector vector in second.Vectors)
            {
                if (!firstSet.Contains(vector))
                    return false;
            }

            return true;
        }


        #region IEnumerable Members

        IEnumerator IEnumerable.GetEnumerator()
        {
            return _Data.GetEnumerator();
        }

        #endregion

        #region Public

        public void AddClusters(DuplicateCodeVectorClusters clusters)
        {
            if (clusters == null)
                return;
            // Reads the other collection's list directly; each cluster is added as is, with no
            // duplicate check.
            foreach (DuplicateCodeVectorList cluster in clusters._Data)
                AddCluster(cluster);
        }

        public void AddClusters(IEnumerable<DuplicateCodeVectorList> clusters)
        {
            if (clusters == null)
                return;
            foreach (DuplicateCodeVectorList cluster in clusters)
                AddCluster(cluster);
        }

        public void AddCluster(DuplicateCodeVectorList cluster)
        {
            if (cluster == null)
                return;
            _Data.Add(cluster);
        }

        public void AddUniqueClusters(DuplicateCodeVectorClusters clusters)
        {
            if (clusters == null)
                return;
            foreach (DuplicateCodeVectorList cluster in clusters._Data)
                AddUniqueCluster(cluster);
        }

        public void AddUniqueClusters(IEnumerable<DuplicateCodeVectorList> clusters)
        {
            if (clusters == null)
                return;
            foreach (DuplicateCodeVectorList cluster in clusters)
                AddUniqueCluster(cluster);
        }

        /// <summary>
        /// Does a linear scan over all held clusters, so each call costs one set build per held
        /// cluster.
        /// </summary>
        public void AddUniqueCluster(DuplicateCodeVectorList cluster)
        {
            //Do not add one element cluster
            if (cluster.Count <= 1)
                return;
            foreach (DuplicateCodeVectorList cluster1 in _Data)
            {
                if (ClustersAreEqual(cluster1, cluster))
                    return;
            }
            _Data.Add(cluster);
        }

        public void Remove(DuplicateCodeVectorList clusterToRemove)
        {
            _Data.Remove(clusterToRemove);
        }

        public void RemoveAt(int index)
        {
            _Data.RemoveAt(index);
        }

        #endregion Public

        public IEnumerable<DuplicateCodeVectorList> GetClusters()
        {
            return _Data;
        }

        public DuplicateCodeVectorList GetCluster(int index)
        {
            return _Data[index];
        }

        public IEnumerator<DuplicateCodeVectorList> GetEnumerator()
        {
            return _Data.GetEnumerator();
        }

        public int Count
        {
            get { return _Data.Count; }
        }


        public DuplicateCodeVectorList this[int index]
        {
            get { return GetCluster(index); }
        }
    }
}
