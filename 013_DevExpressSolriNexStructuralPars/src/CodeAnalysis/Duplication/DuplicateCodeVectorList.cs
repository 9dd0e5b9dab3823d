/*
 * Stores code vectors and finds groups of near-duplicates among them. Non-merged vectors are also
 * indexed by their first syntax node, so FindVector can look one up. GroupAndClusterize sorts all
 * vectors into size ranges that overlap, built from the settings. It clusterizes each range's
 * group, then post-processes the clusters. GetDuplicateVectors does the same for a single query
 * vector, looking only at the group for that vector's size. Nearest-neighbour search uses the
 * settings' distance test. It can keep only the closest of several vectors that share a location.
 * Post-processing then drops vectors that share a location with each cluster's first vector.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    public class DuplicateCodeVectorList : IDuplicateCodeVectorList
    {
        /// <summary>
        /// Keeps insertion order; Clusterize and post-processing treat index 0 of a cluster as its
        /// anchor vector.
        /// </summary>
        private List<DuplicateCodeVector> _Vectors;
        /// <summary>
        /// Key is a vector's first node. Only non-merged vectors are entered, and a later vector
        /// with the same first node replaces the earlier one.
        /// </summary>
        private Dictionary<IElement, DuplicateCodeVector> _NodeVectorMap;

        #region Constructors

        public DuplicateCodeVectorList()
        {
            _Vectors = new List<DuplicateCodeVector>();
            _NodeVectorMap = new Dictionary<IElement, DuplicateCodeVector>();
        }

        #endregion

        #region Helpers

        /// <summary>
        /// Rejects negative distances. Any other distance must pass the settings' short-distance
        /// test for the given code size.
        /// </summary>
        private bool FilterByDistance(double distance, IDuplicateCodeSettings settings, double codeSize)
        {
            if (distance >= 0 && settings.DistanceIsShort(codeSize, distance))
                return true;

            return false;
        }

        /// <summary>
        /// Keeps the first vector and drops every other vector that shares a location with it.
        /// Other vectors are kept even if they overlap each other. Lists of zero or one vector are
        /// left unchanged.
        /// </summary>
        private void PostProcess(DuplicateCodeVectorList cluster)
        {
            List<DuplicateCodeVector> processList = new List<DuplicateCodeVector>();

            List<DuplicateCodeVector> vectors = cluster._Vectors;
            if (vectors.Count <= 1)
                return;

            DuplicateCodeVector firstVector = cluster[0];
            processList.Add(firstVector);
            foreach (DuplicateCodeVector vector in vectors)
            {
                if (!ReferenceEquals(firstVector, vector))
                {
                    if (!firstVector.HasCommonLocation(vector))
                    {
                        processList.Add(vector);
                    }
                }
            }

            // The list is rebuilt in place. Removed vectors stay in this list's node map, because
            // _Vectors is edited directly and the map is not updated.
            cluster._Vectors.Clear();

            cluster._Vectors.AddRange(processList);
        }

        /// <summary>
        /// Walks backwards, so RemoveAt does not shift clusters that are still to be visited.
        /// Clusters left with one vector or none are dropped.
        /// </summary>
        private void PostProcess(DuplicateCodeVectorClusters clusters)
        {
            for (int i = clusters.Count - 1; i >= 0; i--)
            {
                DuplicateCodeVectorList cluster = clusters[i];
                PostProcess(cluster);

                if (cluster.Count <= 1)
                {
                    clusters.RemoveAt(i);
                }
            }
        }

        /// <summary>
        /// Size is a vector's sum of component values; returns 0 for an empty list.
        /// </summary>
        private double CalculateMaxCodeSize()
        {
            double maxCodeSize = 0;

            double codeSize;

            foreach (DuplicateCodeVector vector in _Vectors)
            {
                codeSize = vector.GetSumOfComponentValues();
                if (codeSize > maxCodeSize)
                    maxCodeSize = codeSize;
            }

            return maxCodeSize;
        }

        /// <summary>
        /// Builds overlapping size ranges. The upper bounds grow until one of them reaches
        /// maxCodeSize. Example with size 10 and distance 2: range0 is [0,12) and the first range
        /// is [10,17). The next lower bound is 17 - 10/10*2 = 15. The next upper bound is 14/10*17
        /// - 2*4/100*10 + 1 = 24, so the range is [15,24). With distance 0 the ranges step by 1:
        /// [11,11), then [12,12), and so on.
        /// </summary>
        private IEnumerable<CodeSizeRange> DetermineSizeRanges(double size, double maxCodeSize, double distance)
        {
            List<CodeSizeRange> list = new List<CodeSizeRange>();

            CodeSizeRange range0 = new CodeSizeRange(0, size + distance);

            CodeSizeRange firstRange;
            if (distance == 0)
            {
                firstRange = new CodeSizeRange(size + 1, size + 1);
            }
            else
            {
                firstRange = new CodeSizeRange(size, size + 3 * distance + 1);
            }

            // range0 always comes first, so FindCodeSizeRange matches it for every size below size
            // + distance.
            list.Add(range0);
            list.Add(firstRange);

            double lowerBound = 0;
            double upperBound = 0;

            int i = 1;
            // The do-while loop always adds at least one range after the first two, even when
            // maxCodeSize is 0.
            do
            {
                CodeSizeRange lastRange = list[i];

                if (distance == 0)
                {
                    lowerBound = lastRange.UpperBound + 1;
                }
                else
                {
                    lowerBound = lastRange.UpperBound - lastRange.LowerBound / size * distance;
                }

                if (distance == 0)
                {
                    upperBound = lastRange.UpperBound + 1;
                }
                else
                {
                    upperBound =
                        (size + 2 * distance) / size * lastRange.UpperBound -
                        2 * Math.Pow(distance, 2) / Math.Pow(size, 2) * lastRange.LowerBound +
                        1;
                }

                CodeSizeRange range = new CodeSizeRange(lowerBound, upperBound);
                list.Add(range);

                i++;
            } while (upperBound < maxCodeSize);

            return list;
        }

        private IEnumerable<CodeSizeRange> DetermineSizeRanges(IDuplicateCodeSettings settings)
        {
            double distance = settings.GetVectorDistanceForClustering();
            double size = settings.GetFirstGroupCodeSize();

            double maxCodeSize = CalculateMaxCodeSize();

            // The clustering distance is multiplied by 100 before the ranges are built;
            // GetCodeSizeRange applies the same scale.
            return DetermineSizeRanges(size, maxCodeSize, distance * 100); ;
        }

        private bool IsVectorInRange(DuplicateCodeVector vector, CodeSizeRange range)
        {
            double codeSize = vector.GetSumOfComponentValues();

            // The lower bound is inclusive and the upper bound exclusive. Because ranges overlap,
            // one vector can fall into several groups.
            return codeSize >= range.LowerBound && codeSize < range.UpperBound;
        }

        /// <summary>
        /// Puts every vector whose size lies in the range into a new list. Vectors are shared with
        /// this list, not copied.
        /// </summary>
        private DuplicateCodeVectorList GroupVectorsBySizeRange(CodeSizeRange range)
        {
            DuplicateCodeVectorList list = new DuplicateCodeVectorList();
            foreach (DuplicateCodeVector vector in _Vectors)
            {
                if (IsVectorInRange(vector, range))
                    list.AddVector(vector);
            }

            return list;
        }

        private IEnumerable<CodeVectorGroup> GroupVectorsBySizeRanges(IDuplicateCodeSettings settings)
        {
            List<CodeVectorGroup> list = new List<CodeVectorGroup>();

            IEnumerable<CodeSizeRange> sizeRanges = DetermineSizeRanges(settings);

            foreach (CodeSizeRange range in sizeRanges)
            {
                DuplicateCodeVectorList vectorList = GroupVectorsBySizeRange(range);
                CodeVectorGroup vectorGroup = new CodeVectorGroup(range, vectorList);

                list.Add(vectorGroup);
            }

            return list;
        }

        private CodeSizeRange FindCodeSizeRange(IEnumerable<CodeSizeRange> ranges, DuplicateCodeVector queryVector)
        {
            if (ranges == null || queryVector == null)
                return null;

            foreach (CodeSizeRange range in ranges)
            {
                if (IsVectorInRange(queryVector, range))
                    return range;
            }

            return null;
        }

        /// <summary>
        /// Builds ranges only up to twice the query's size, which covers that size. It returns the
        /// first range that contains the query.
        /// </summary>
        private CodeSizeRange GetCodeSizeRange(DuplicateCodeVector queryVector, IDuplicateCodeSettings settings)
        {
            double size = queryVector.GetSumOfComponentValues();
            double firstGroupSize = settings.GetFirstGroupCodeSize();
            double maxCodeSize = size * 2;

            double distance = settings.GetVectorDistanceForClustering();

            IEnumerable<CodeSizeRange> sizeRanges = DetermineSizeRanges(firstGroupSize, maxCodeSize, distance * 100);

            return FindCodeSizeRange(sizeRanges, queryVector);
        }

        /// <summary>
        /// Returns null when no range contains the query vector. Otherwise returns a group of every
        /// vector in this list that falls in that range.
        /// </summary>
        private CodeVectorGroup GetGroupForVector(DuplicateCodeVector queryVector, IDuplicateCodeSettings settings)
        {
            CodeSizeRange range = GetCodeSizeRange(queryVector, settings);
            if (range == null)
                return null;

            DuplicateCodeVectorList vectorList = GroupVectorsBySizeRange(range);

            return new CodeVectorGroup(range, vectorList);
        }

        /// <summary>
        /// Merged vectors have no single node, so they are never indexed.
        /// </summary>
        private void AddToNodeMapIfNeeded(DuplicateCodeVector vector)
        {
            if (vector.IsMergedVector)
                return;

            IElement node = vector.GetFirstNode();
            if (node != null)
            {
                _NodeVectorMap[node] = vector;
            }
        }

        private void RemoveFromNodeMapIfNeeded(DuplicateCodeVector vector)
        {
            if (vector.IsMergedVector)
                return;

            IElement node = vector.GetFirstNode();
            if (node != null)
            {
                _NodeVectorMap.Remove(node);
            }
        }

        #endregion

        #region Public Interface

        public void Insert(int index, DuplicateCodeVector vector)
        {
            _Vectors.Insert(index, vector);
            AddToNodeMapIfNeeded(vector);
        }

        public void AddVectors(DuplicateCodeVectorList vectors)
        {
            if (vectors == null)
                return;

            int count = vectors.Count;
            for (int i = 0; i < count; i++)
            {
                AddVector(vectors[i]);
            }
        }

        public void AddVectors(IDuplicateCodeVectorList vectors)
        {
            AddVectors(vectors as DuplicateCodeVectorList);
        }

        public void AddVectors(IEnumerable<DuplicateCodeVector> vectors)
        {
            foreach (DuplicateCodeVector vector in vectors)
            {
                AddVector(vector);
            }
        }

        public void AddVector(DuplicateCodeVector vector)
        {
            _Vectors.Add(vector);
            AddToNodeMapIfNeeded(vector);
        }

        public DuplicateCodeVector FindVector(IElement node)
        {
            DuplicateCodeVector vector;
            if (_NodeVectorMap.TryGetValue(node, out vector))
            {
                return vector;
            }

            return null;
        }

        private DuplicateCodeVector FindVectorWithCommonLocation(DuplicateCodeVectorList list, DuplicateCodeVector queryVector)
        {
            if (list == null || queryVector == null)
                return null;

            IEnumerable<DuplicateCodeVector> vectors = list.Vectors;
            foreach (DuplicateCodeVector leftVector in vectors)
            {
                if (leftVector.HasCommonLocation(queryVector))
                    return leftVector;
            }

            return null;
        }

        /// <summary>
        /// Adds a vector that passed the distance filter. When SkipIntersectingVectors is off,
        /// every such vector is added. When it is on, only the first listed vector that shares a
        /// location with the new one is checked. The new vector replaces it only if it is strictly
        /// closer; on a tie the existing vector stays. distanceMap holds the distance of every
        /// vector in the list, so the lookup by dupLocationVector finds an entry.
        /// </summary>
        private void AddNearestVector(DuplicateCodeVectorList list, Dictionary<DuplicateCodeVector, double> distanceMap, DuplicateCodeVector item, double distance, IDuplicateCodeSettings settings)
        {
            if (list == null || distanceMap == null || item == null)
                return;

            if (!settings.SkipIntersectingVectors)
            {
                list.AddVector(item);
                distanceMap[item] = distance;
                return;
            }

            DuplicateCodeVector dupLocationVector = FindVectorWithCommonLocation(list, item);
            if (dupLocationVector == null)
            {
                list.AddVector(item);
                distanceMap.Add(item, distance);
                return;
            }

            double dupLocationDistance = distanceMap[dupLocationVector];
            if (dupLocationDistance <= distance)
                return;

            list.ReplaceVector(dupLocationVector, item);
            distanceMap.Remove(dupLocationVector);
            distanceMap.Add(item, distance);
        }


        /// <summary>
        /// Compares the query with every other vector in this list. visitedMap skips the query
        /// itself and any repeated entry, so each vector is offered once and distanceMap.Add never
        /// sees a repeated key.
        /// </summary>
        private DuplicateCodeVectorList GetNearestVectors(DuplicateCodeVector queryVector, IDuplicateCodeSettings settings, double codeSize)
        {
            if (queryVector == null)
                return null;

            DuplicateCodeVectorList list = new DuplicateCodeVectorList();

            DictionaryBasedHashSet<DuplicateCodeVector> visitedMap = new DictionaryBasedHashSet<DuplicateCodeVector>();
            Dictionary<DuplicateCodeVector, double> distanceMap = new Dictionary<DuplicateCodeVector, double>();

            visitedMap.Add(queryVector);

            foreach (DuplicateCodeVector vector in _Vectors)
            {
                if (!visitedMap.Contains(vector))
                {
                    visitedMap.Add(vector);

                    double distance = queryVector.GetDistance(vector);

                    if (FilterByDistance(distance, settings, codeSize))
                    {
                        AddNearestVector(list, distanceMap, vector, distance, settings);
                    }
                }
            }

            return list;
        }

        /// <summary>
        /// Runs a nearest-vector search for each vector. Each non-empty result becomes a cluster,
        /// with the searched vector inserted at index 0. A vector can belong to many clusters,
        /// including the clusters of its own neighbours.
        /// </summary>
        public DuplicateCodeVectorClusters Clusterize(IDuplicateCodeSettings settings, double codeSize)
        {
            DuplicateCodeVectorClusters clusters = new DuplicateCodeVectorClusters();

            int count = _Vectors.Count;
            for (int i = 0; i < count; i++)
            {
                DuplicateCodeVector vector = _Vectors[i];
                DuplicateCodeVectorList nearestVectors = GetNearestVectors(vector, settings, codeSize);
                if (nearestVectors != null && nearestVectors.Count > 0)
                {
                    nearestVectors.Insert(0, vector);
                    clusters.AddCluster(nearestVectors);
                }
            }

            return clusters;
        }

        /// <summary>
        /// Returns null when the query has no neighbours. Otherwise returns the neighbours with the
        /// query first.
        /// </summary>
        public DuplicateCodeVectorList Clusterize(DuplicateCodeVector queryVector, IDuplicateCodeSettings settings, double codeSize)
        {
            if (queryVector == null)
                return null;

            DuplicateCodeVectorList nearestVectors = GetNearestVectors(queryVector, settings, codeSize);
            if (nearestVectors == null || nearestVectors.Count <= 0)
                return null;

            nearestVectors.Insert(0, queryVector);
            return nearestVectors;
        }

        /// <summary>
        /// Clusterizes each size group separately, then post-processes its clusters before merging
        /// them into one result. Because groups overlap, the same clusters can come from more than
        /// one group.
        /// </summary>
        public DuplicateCodeVectorClusters GroupAndClusterize(IDuplicateCodeSettings settings)
        {
            DuplicateCodeVectorClusters result = new DuplicateCodeVectorClusters();

            IEnumerable<CodeVectorGroup> groups = GroupVectorsBySizeRanges(settings);

            foreach (CodeVectorGroup group in groups)
            {
                DuplicateCodeVectorClusters groupClusters = group.Clusterize(settings);
                PostProcess(groupClusters);
                result.AddClusters(groupClusters);
            }

            return result;
        }

        /// <summary>
        /// Needs the query vector's size group to exist. Returns null unless at least one neighbour
        /// is left after post-processing removes vectors that share a location with the query.
        /// </summary>
        public DuplicateCodeVectorList GetDuplicateVectors(DuplicateCodeVector queryVector, IDuplicateCodeSettings settings)
        {
            CodeVectorGroup group = GetGroupForVector(queryVector, settings);
            DuplicateCodeVectorList cluster = group.Clusterize(queryVector, settings);
            if (cluster == null)
                return null;

            PostProcess(cluster);

            if (cluster.Count <= 1)
                return null;

            return cluster;
        }

        /// <summary>
        /// Swaps the vector in place and keeps the node map in step. If oldVector is missing,
        /// newVector is appended instead.
        /// </summary>
        public void ReplaceVector(DuplicateCodeVector oldVector, DuplicateCodeVector newVector)
        {
            int index = _Vectors.IndexOf(oldVector);
            if (index < 0)
            {
                AddVector(newVector);
                return;
            }

            _Vectors[index] = newVector;
            RemoveFromNodeMapIfNeeded(oldVector);
            AddToNodeMapIfNeeded(newVector);
        }

        #endregion

        #region IDuplicateCodeVectorList Members

        public IDuplicateCodeVectorList CreateInstance()
        {
            return new DuplicateCodeVectorList();
        }

        /// <summary>
        /// Builds a new list on each read; merged vectors are never entered in its node map.
        /// </summary>
        public DuplicateCodeVectorList MergedVectors
        {
            get
            {
                DuplicateCodeVectorList output = new DuplicateCodeVectorList();
                output.AddVectors(_Vectors.FindAll(vector => vector.IsMergedVector));
                return output;
            }
        }

        public DuplicateCodeVectorList NonmergedVectors
        {
            get
            {
                DuplicateCodeVectorList output = new DuplicateCodeVectorList();
                output.AddVectors(_Vectors.FindAll(vector => !vector.IsMergedVector));
                return output;
            }
        }

        public int Count
        {
            get { return _Vectors.Count; }
        }

        public IEnumerable<DuplicateCodeVector> Vectors
        {
            get { return _Vectors; }
        }

        public DuplicateCodeVector this[int index]
        {
            get { return _Vectors[index]; }
        }

        #endregion

        /// <summary>
        /// Context vectors and window vectors are both just appended.
        /// </summary>
        public void AddContextVector(DuplicateCodeVector nodeVector)
        {
            AddVector(nodeVector);
        }

        /// <summary>
        /// Has no effect for this list.
        /// </summary>
        public void CloseVectorContext()
        {
        }

        public void AddVectorWindow(DuplicateCodeVector mergedVector)
        {
            AddVector(mergedVector);
        }
    }
}
