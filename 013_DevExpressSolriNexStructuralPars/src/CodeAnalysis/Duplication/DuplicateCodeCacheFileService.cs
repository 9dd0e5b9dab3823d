/*
 * Supplies file signatures and sets up the on-disk cache, whose storage and index data files sit
 * side by side in one base directory that is created if missing.
 */
using System.IO;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public class DuplicateCodeCacheFileService : IDuplicateCodeCacheFileService {
		private const string STR_IndexFileName = "DcIndex.dat";
		private const string STR_StorageFileName = "DcStorage.dat";
		
		/// <summary>
		/// Any exception from the FileSignature constructor yields null instead of propagating.
		/// </summary>
		public FileSignature GetSignature(string fileName) {
			try {
				return new FileSignature(fileName);
			} catch {
				return null;
			}
		}

		public CacheFileSystem CreateCacheFileSystem(string baseStoragePath) {
			if (!Directory.Exists(baseStoragePath))
				Directory.CreateDirectory(baseStoragePath);
			string storageFileName = Path.Combine(baseStoragePath, STR_StorageFileName);
			string indexFileName = Path.Combine(baseStoragePath, STR_IndexFileName);
			return new CacheFileSystem(storageFileName, indexFileName);
		}
	}
}
