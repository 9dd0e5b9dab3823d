// Missing own part: the cache's stream contract (its two providers are in FileSystemCache.cs).
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// CacheFileSystem opens the data stream once and keeps it, asks for the index stream on each
	/// read or write of the index and disposes it after, and wraps every operation in BeginAccess
	/// and EndAccess.
	/// </summary>
	internal interface ICacheFileSystemStreamProvider {
		Stream CreateDataStream();
		Stream CreateIndexStream();
		void DeleteStreams();
		void BeginAccess();
		void EndAccess();
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	using System;
	using System.Collections.Generic;

	/// <summary>
	/// Named streams kept in two files: the data file is a chain of clusters per stream (each cluster starts with
	/// the index of the next, -1 ends the chain) and the index file lists the streams (CacheFileInfo entries).
	/// </summary>
	public class CacheFileSystem {
		/// <summary>
		/// Every cluster, link included, takes this many bytes of the data file, so cluster n
		/// starts at byte n × 4096.
		/// </summary>
		const int ClusterSize = 4096;
		const int ClusterDataSize = ClusterSize - CacheFileInfo.ClusterInfoSize;
		readonly ICacheFileSystemStreamProvider _Provider;
		readonly object _Lock = new object();
		List<CacheFileInfo> _Files;
		Stream _Data;

		public CacheFileSystem() : this(new CacheFileSystemMemoryStreamProvider()) { }
		public CacheFileSystem(string storageFileName, string indexFileName) : this(new DefaultCacheFileSystemStreamProvider(storageFileName, indexFileName)) { }
		internal CacheFileSystem(ICacheFileSystemStreamProvider provider) {
			_Provider = provider;
		}

		/// <summary>
		/// Each character is XORed into the hash, which is then multiplied; unchecked lets the
		/// product wrap. A null or empty name returns the start value.
		/// </summary>
		static int GetNameHash(string name) {
			unchecked {
				int hash = (int)2166136261;
				foreach (char c in name ?? string.Empty) {
					hash ^= c;
					hash *= 16777619;
				}
				return hash;
			}
		}
		/// <summary>
		/// The lock orders threads within this object, and EndAccess runs in finally even when the
		/// action throws. The data stream is opened only on first use and kept until Close.
		/// </summary>
		void Access(Action action) {
			lock (_Lock) {
				_Provider.BeginAccess();
				try {
					if (_Data == null)
						_Data = _Provider.CreateDataStream();
					// the index is read on every access, since another process may have written it
					ReadIndex();
					action();
				} finally {
					_Provider.EndAccess();
				}
			}
		}
		void ReadIndex() {
			_Files = new List<CacheFileInfo>();
			using (Stream index = _Provider.CreateIndexStream()) {
				// When the index stream is a MemoryStream, the bytes saved by the last WriteIndex
				// are written into it first. Position is then reset to 0 for parsing.
				if (index is MemoryStream && _MemoryIndex != null)
					index.Write(_MemoryIndex, 0, _MemoryIndex.Length);
				index.Position = 0;
				// Entries are read while a whole one is left, so trailing bytes shorter than an
				// entry are ignored.
				while (index.Length - index.Position >= CacheFileInfo.FileInfoSize) {
					CacheFileInfo info = new CacheFileInfo();
					info.Read(index);
					_Files.Add(info);
				}
			}
		}
		byte[] _MemoryIndex;
		void WriteIndex() {
			using (Stream index = _Provider.CreateIndexStream()) {
				// The stream is truncated first, so the index holds exactly the current entries.
				index.SetLength(0);
				BinaryWriter writer = new BinaryWriter(index);
				foreach (CacheFileInfo info in _Files)
					info.Write(writer);
				// The snapshot lets ReadIndex rebuild a memory-backed index.
				if (index is MemoryStream)
					_MemoryIndex = ((MemoryStream)index).ToArray();
			}
		}
		/// <summary>
		/// The index keeps only name hashes, so the match is by hash alone; the first entry found
		/// wins.
		/// </summary>
		int Find(string name) {
			int hash = GetNameHash(name);
			for (int i = 0; i < _Files.Count; i++)
				if (_Files[i].FileNameHash == hash)
					return i;
			return -1;
		}
		/// <summary>
		/// The data stream is left just past the link, at the cluster's data, which Read relies on.
		/// </summary>
		int ReadNext(int cluster) {
			byte[] next = new byte[CacheFileInfo.ClusterInfoSize];
			_Data.Position = (long)cluster * ClusterSize;
			_Data.Read(next, 0, next.Length);
			return BitConverter.ToInt32(next, 0);
		}
		/// <summary>The clusters no stream uses, for reuse.</summary>
		Queue<int> GetFreeClusters() {
			// The cluster count rounds up, so a 10000-byte file counts 3 clusters.
			int clusterCount = (int)((_Data.Length + ClusterSize - 1) / ClusterSize);
			bool[] used = new bool[clusterCount];
			foreach (CacheFileInfo info in _Files)
				for (int cluster = info.StartCluster; cluster >= 0 && cluster < clusterCount && !used[cluster]; cluster = ReadNext(cluster))
					used[cluster] = true;
			Queue<int> result = new Queue<int>();
			for (int i = 0; i < clusterCount; i++)
				if (!used[i])
					result.Enqueue(i);
			return result;
		}

		public bool FileExists(string name) {
			bool result = false;
			Access(() => result = Find(name) >= 0);
			return result;
		}
		/// <summary>The named stream's content, or null when there is no such stream.</summary>
		public Stream Read(string name) {
			// If no entry matches, result stays null and null is returned.
			MemoryStream result = null;
			Access(() => {
				int index = Find(name);
				if (index < 0)
					return;
				CacheFileInfo info = _Files[index];
				result = new MemoryStream(info.FileSize);
				byte[] buffer = new byte[ClusterDataSize];
				int left = info.FileSize;
				// The loop stops at the chain's end or once FileSize bytes are copied, so padding
				// in the last cluster is never read.
				for (int cluster = info.StartCluster; cluster >= 0 && left > 0; ) {
					int next = ReadNext(cluster);
					int count = Math.Min(left, ClusterDataSize);
					_Data.Read(buffer, 0, count);
					result.Write(buffer, 0, count);
					left -= count;
					cluster = next;
				}
				result.Position = 0;
			});
			return result;
		}
		/// <summary>Stores the stream's content under name (replacing what was there).</summary>
		public void Write(string name, Stream stream) {
			byte[] content;
			// The whole source stream is copied from position 0 and its position restored
			// afterwards, so the source must be seekable.
			long position = stream.Position;
			stream.Position = 0;
			using (MemoryStream copy = new MemoryStream()) {
				stream.CopyTo(copy);
				content = copy.ToArray();
			}
			stream.Position = position;
			Access(() => {
				int index = Find(name);
				// The old entry goes first, so its clusters count as free and can be reused.
				if (index >= 0)
					_Files.RemoveAt(index);
				Queue<int> free = GetFreeClusters();
				// Even empty content gets one cluster, so StartCluster is valid. ClusterDataSize +
				// 1 bytes need two clusters.
				int clusterCount = Math.Max(1, (content.Length + ClusterDataSize - 1) / ClusterDataSize);
				int[] clusters = new int[clusterCount];
				// Once the free clusters run out, new ones are appended past the end of the data
				// file.
				int nextNew = (int)((_Data.Length + ClusterSize - 1) / ClusterSize);
				for (int i = 0; i < clusterCount; i++)
					clusters[i] = free.Count > 0 ? free.Dequeue() : nextNew++;
				for (int i = 0; i < clusterCount; i++) {
					_Data.Position = (long)clusters[i] * ClusterSize;
					// Each cluster's link names the next cluster in this chain, and the last holds
					// -1.
					_Data.Write(BitConverter.GetBytes(i + 1 < clusterCount ? clusters[i + 1] : -1), 0, CacheFileInfo.ClusterInfoSize);
					int offset = i * ClusterDataSize;
					int count = Math.Min(ClusterDataSize, content.Length - offset);
					if (count > 0)
						_Data.Write(content, offset, count);
					// The rest of the cluster is zero-padded, so each cluster written fills its
					// full 4096 bytes.
					_Data.Write(new byte[ClusterDataSize - Math.Max(count, 0)], 0, ClusterDataSize - Math.Max(count, 0));
				}
				// The data is flushed before the index entry that points at it is written.
				_Data.Flush();
				_Files.Add(new CacheFileInfo(GetNameHash(name), content.Length, clusters[0]));
				WriteIndex();
			});
		}
		public void Remove(string name) {
			Access(() => {
				int index = Find(name);
				if (index < 0)
					return;
				// Only the entry goes; its clusters become free on the next Write, and the data
				// file does not shrink.
				_Files.RemoveAt(index);
				WriteIndex();
			});
		}
		public void RenameFile(string oldName, string newName) {
			Access(() => {
				int index = Find(oldName);
				if (index < 0)
					return;
				// This is looked up before the rename, so it is the previous holder of newName.
				// Dropping it after the reassignment leaves one entry under that hash.
				int existing = Find(newName);
				CacheFileInfo info = _Files[index];
				info.FileNameHash = GetNameHash(newName);
				_Files[index] = info;
				if (existing >= 0)
					_Files.RemoveAt(existing);
				WriteIndex();
			});
		}
		/// <summary>
		/// The next access reopens the data stream through the provider.
		/// </summary>
		public void Close() {
			lock (_Lock) {
				if (_Data != null)
					_Data.Dispose();
				_Data = null;
			}
		}
		public void DeleteStreams() {
			lock (_Lock) {
				Close();
				// Forgetting the snapshot makes a memory-backed index start empty.
				_MemoryIndex = null;
				_Provider.DeleteStreams();
			}
		}
	}
}
