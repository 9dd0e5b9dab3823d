/*
 * Provides the storage pieces of a file cache: a fixed 12-byte index record and two providers that
 * supply the data and index streams. CacheFileInfo stores a file-name hash, a size and a start
 * cluster as three Int32 values, and Read and Write must keep that order. The in-memory provider
 * returns new MemoryStreams and does nothing to delete or lock. The file provider opens named
 * files for shared read and write, and serializes access across processes with a named mutex
 * derived from the index path, which callers hold between BeginAccess and EndAccess.
 */
using System;
using System.IO;
using System.Text;
using System.Threading;

namespace DevExpress.SolriNex.StructuralParser {
	public struct CacheFileInfo {
		/// <summary>
		/// Three Int32 fields at 4 bytes each make 12 bytes.
		/// </summary>
		public const int FileInfoSize = 12;
		public const int ClusterInfoSize = 4;
		int _FileSize;
		int _StartCluster;
		int _FileNameHash;
		public CacheFileInfo(int fileNameHash, int fileSize, int startCluster) {
			this._FileNameHash = fileNameHash;
			this._FileSize = fileSize;
			this._StartCluster = startCluster;
		}
		/// <summary>
		/// Reads exactly one record's bytes into a buffer and then parses them, leaving the stream
		/// positioned at the next record.
		/// </summary>
		public void Read(Stream stream) {
			byte[] bytes = new byte[FileInfoSize];
			stream.Read(bytes, 0, FileInfoSize);
			using(BinaryReader reader = new BinaryReader(new MemoryStream(bytes))) {
				Read(reader);
			}
		}
		public void Read(BinaryReader reader) {
			this._FileNameHash = reader.ReadInt32();
			this._FileSize = reader.ReadInt32();
			this._StartCluster = reader.ReadInt32();
		}
		/// <summary>
		/// Flushes after every record, so each record reaches the underlying stream as soon as it
		/// is written.
		/// </summary>
		public void Write(BinaryWriter writer) {
			writer.Write(this._FileNameHash);
			writer.Write(this._FileSize);
			writer.Write(this._StartCluster);
			writer.Flush();
		}
		public int FileNameHash {
			get { return _FileNameHash; }
			set { _FileNameHash = value; }
		}
		public int FileSize {
			get { return _FileSize; }
			set { _FileSize = value; }
		}
		public int StartCluster {
			get { return _StartCluster; }
			set { _StartCluster = value; }
		}
	}
	internal class CacheFileSystemMemoryStreamProvider : ICacheFileSystemStreamProvider {
		/// <summary>
		/// Each call returns a new empty stream, so nothing written is shared between calls.
		/// </summary>
		public Stream CreateDataStream() {
			return new MemoryStream();
		}
		public Stream CreateIndexStream() {
			return new MemoryStream();
		}
		public void DeleteStreams() {
		}
		public void BeginAccess() {
		}
		public void EndAccess() {
		}
	}
	internal class DefaultCacheFileSystemStreamProvider : ICacheFileSystemStreamProvider {
		const string StrMutextNamePrefix = "CacheFileSystem-";
		readonly Mutex _FileMutex;
		readonly string _StorageFileName;
		readonly string _IndexFileName;
		public DefaultCacheFileSystemStreamProvider(string storageFileName, string indexFileName) {
			this._StorageFileName = storageFileName;
			this._IndexFileName = indexFileName;
			this._FileMutex = AcquireMutex(indexFileName);
		}
		Mutex AcquireMutex(string fileName) {
			// The mutex is not owned on creation; every process that uses the same index path
			// opens the same system-wide mutex.
			return new Mutex(false, GetMutexName(fileName));
		}
		string GetMutexName(string fileName) {
			string mutexName = StrMutextNamePrefix + ReplacePathCharacters(fileName);
			// Names are cut to 260 characters, so two paths that share their first characters
			// share one mutex.
			if(mutexName.Length > 260)
				mutexName = mutexName.Substring(0, 260);
			return mutexName;
		}
		/// <summary>
		/// Path and volume separators become '?', so the mutex name contains no backslash, which
		/// Windows reads as a namespace separator in kernel object names.
		/// </summary>
		string ReplacePathCharacters(string fileName) {
			StringBuilder builder = new StringBuilder(fileName);
			builder.Replace(Path.AltDirectorySeparatorChar, '?');
			builder.Replace(Path.DirectorySeparatorChar, '?');
			builder.Replace(Path.PathSeparator, '?');
			builder.Replace(Path.VolumeSeparatorChar, '?');
			return builder.ToString();
		}
		public Stream CreateDataStream() {
			// FileShare.ReadWrite lets other processes open the same files, so consistency depends
			// on callers holding the mutex.
			return new FileStream(_StorageFileName, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite, 512, FileOptions.RandomAccess);
		}
		public Stream CreateIndexStream() {
			return new FileStream(_IndexFileName, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite);
		}
		public void DeleteStreams() {
			File.Delete(_IndexFileName);
			File.Delete(_StorageFileName);
		}
		public void BeginAccess() {
			// Waits with no timeout. ReleaseMutex must later be called on the same thread, because
			// a Mutex is owned by the thread that acquired it.
			_FileMutex.WaitOne();
		}
		public void EndAccess() {
			_FileMutex.ReleaseMutex();
		}
	}
}
