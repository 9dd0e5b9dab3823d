/*
 * Carries shared state through every search action: fixed fields for the solution, cache,
 * progress, vectors, their hash buckets and the clusters, plus a string-keyed bag for other data.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions {
    class DuplicateCodeSearcherActionContext {
        private Dictionary<string, object> _Data;

        public SolutionElement Solution;
        public SolutionDuplicateCodeCache SolutionCache;
        public ITaskProgress Progress;
        public List<DuplicateCodeBlockFingerPrint> AllVectors;
        public Dictionary<int, List<DuplicateCodeBlockFingerPrint>> AllVectorsHash;
        public List<DuplicateCodeCluster> Clusters;

        public DuplicateCodeSearcherActionContext() {
            _Data = new Dictionary<string, object>();
        }

        public void SetData<T>(T data, string key) {
            _Data[key] = data;
        }
        /// <summary>
        /// Returns default(T) for a missing key; a stored value of an incompatible type throws
        /// InvalidCastException.
        /// </summary>
        public T GetData<T>(string key) {
            object res;
            if(_Data.TryGetValue(key, out res)) {
                return (T)res;
            }
            return default(T);
        }
    }
}
