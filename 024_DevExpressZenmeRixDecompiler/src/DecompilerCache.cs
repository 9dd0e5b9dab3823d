/*
 * Maps file paths to opened metadata scopes; Clear closes every cached scope, empties the map and
 * forces a garbage collection.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.ZenmeRix.Decompiler {
	public class DecompilerCache {
		Dictionary<string, IMetaDataScope> _Cache;

		public DecompilerCache() {
			_Cache = new Dictionary<string, IMetaDataScope>();
		}

		/// <summary>
		/// Dictionary.Add throws on a path that is already present, so callers check Contains
		/// first.
		/// </summary>
		public void Add(string path, IMetaDataScope scope) {
			_Cache.Add(path, scope);
		}

		public bool Contains(string path) {
			return _Cache.ContainsKey(path);
		}

		public void Clear() {
			foreach(string path in _Cache.Keys) {
				IMetaDataScope scope = _Cache[path];
				if(scope != null) {
					scope.Close(true);
					scope = null;
				}
			}
			_Cache.Clear();
			System.GC.Collect();
		}

		public IMetaDataScope this[string path] { get { return _Cache[path]; } }
	}
}
