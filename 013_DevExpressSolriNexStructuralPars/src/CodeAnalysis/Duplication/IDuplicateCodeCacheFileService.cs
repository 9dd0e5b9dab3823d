/*
 * Gives a file's signature and builds a cache file system under a storage path.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public interface IDuplicateCodeCacheFileService {
		FileSignature GetSignature(string fileName);
		CacheFileSystem CreateCacheFileSystem(string baseStoragePath);
	}
}
