// Missing own part: the cache's stream contract (its two providers are in FileSystemCache.cs).
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	internal interface ICacheFileSystemStreamProvider {
		Stream CreateDataStream();
		Stream CreateIndexStream();
		void DeleteStreams();
		void BeginAccess();
		void EndAccess();
	}
}
