/*
 * Keeps one source file's duplicate-code data: its normalized code blocks, one fingerprint per
 * vector (block index, hash of the vector text, text range), and the vector's nodes in a second
 * list at the same position. SetNormalizedBlocks builds both lists from blocks. WriteToDisk stores
 * the fingerprints behind a file signature and a settings signature in one cache stream, and
 * stores the blocks and node lists in "-Blocks" and "-FingerPrintNodes" streams. ReadFromDisk
 * restores only the fingerprints; blocks and nodes are loaded from disk by RequestNormalizedBlocks
 * while _BlocksAreReleased is set. Node lists are saved as block/child index pairs through one
 * ElementNodeRefCache per block.
 */
using System;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public class FileDuplicateCodeCache {
		public FileDuplicateCodeCache()
			: this(new DefaultDuplicateCodeSettingsProvider()) {
		}
		/// <summary>
		/// A null provider is accepted; GetDuplicateCodeSettings falls back to the default
		/// provider. Blocks start as released, so the first RequestNormalizedBlocks tries to load
		/// them from disk.
		/// </summary>
		public FileDuplicateCodeCache(IDuplicateCodeSettingsProvider settingsProvider) {
			_SettingsProvider = settingsProvider;
			_NormalizedBlocks = new List<IElement>();
			_FingerPrints = new List<DuplicateCodeBlockFingerPrint>();
			_FingerPrintNodes = new List<DuplicateCodeBlockFingerPrintNodes>();
			_BlocksAreReleased = true;
		}
		#region Private Members
		/// <summary>
		/// Parallel to _FingerPrintNodes: entry i of each list comes from the same vector, and
		/// AddFingerPrint keeps each fingerprint's Index equal to its position here.
		/// </summary>
		private List<DuplicateCodeBlockFingerPrint> _FingerPrints;
		private List<IElement> _NormalizedBlocks;
		private List<DuplicateCodeBlockFingerPrintNodes> _FingerPrintNodes;
		/// <summary>
		/// Stays at the default DateTime value until UpdateAccessTime is called.
		/// </summary>
		DateTime _AccessTime;
		/// <summary>
		/// True when blocks and nodes are not in memory and must be read back from the cache
		/// streams before use.
		/// </summary>
		bool _BlocksAreReleased;
		IDuplicateCodeSettingsProvider _SettingsProvider;
		/// <summary>
		/// A new default provider is created on each call when none was given.
		/// </summary>
		private IDuplicateCodeSettings GetDuplicateCodeSettings() {
			IDuplicateCodeSettingsProvider settingsProvider = _SettingsProvider;
			if(settingsProvider == null)
				settingsProvider = new DefaultDuplicateCodeSettingsProvider();
			return settingsProvider.GetDuplicateCodeSettings();
		}
		/// <summary>
		/// Both lists are rebuilt from scratch and grow together, one entry per vector, so their
		/// indices match. Example: block 0 with two vectors and block 1 with one give fingerprints
		/// 0 and 1 with BlockIndex 0 and fingerprint 2 with BlockIndex 1, plus three node entries
		/// in the same order.
		/// </summary>
		void BuildFingerPrintsAndFingerPrintNodes() {
			_FingerPrints = new List<DuplicateCodeBlockFingerPrint>();
			_FingerPrintNodes = new List<DuplicateCodeBlockFingerPrintNodes>();
			if(_NormalizedBlocks == null)
				return;
			IDuplicateCodeSettings settings = GetDuplicateCodeSettings();
			for(int i = 0, count = _NormalizedBlocks.Count; i < count; ++i) {
				IElement normalizedBlock = _NormalizedBlocks[i];
				DuplicateCodeVectorList vectors = DuplicateCodeVector.GenerateVectors(settings, normalizedBlock);
				if(vectors != null) {
					foreach(DuplicateCodeVector vector in vectors.Vectors) {
						DuplicateCodeBlockFingerPrint fingerPrint = new DuplicateCodeBlockFingerPrint();
						fingerPrint.BlockIndex = i;
						string vectorText = vector.ToString();
						// Vectors with equal text get equal hashes within one process.
						fingerPrint.HashCode = vectorText.GetHashCode();
						fingerPrint.Range = vector.Range;
						AddFingerPrint(fingerPrint);
						DuplicateCodeBlockFingerPrintNodes nodes = new DuplicateCodeBlockFingerPrintNodes();
						nodes.AddNodes(vector.Nodes);
						_FingerPrintNodes.Add(nodes);
					}
				}
			}
		}
		#region Reader/Writer
		/// <summary>
		/// A range is stored as its start point then its end point, each point as two Int32 values
		/// (line, offset), 16 bytes in all.
		/// </summary>
		static TextRange ReadTextRange(BinaryReader reader) {
			TextPoint start = ReadTextPoint(reader);
			TextPoint end = ReadTextPoint(reader);
			return new TextRange(start, end);
		}
		static TextPoint ReadTextPoint(BinaryReader reader) {
			int line = reader.ReadInt32();
			int offset = reader.ReadInt32();
			return new TextPoint(line, offset);
		}
		static void WriteTextRange(BinaryWriter writer, TextRange range) {
			WriteTextPoint(writer, range.Start);
			WriteTextPoint(writer, range.End);
		}
		static void WriteTextPoint(BinaryWriter writer, TextPoint point) {
			writer.Write(point.Line);
			writer.Write(point.Offset);
		}
		/// <summary>
		/// Every node is mapped to a reference first, so the count written before the pairs equals
		/// the number of pairs. Layout: Int32 count, then (BlockIndex, ChildIndex) Int32 pairs.
		/// </summary>
		void WriteNodeRefs(BinaryWriter writer, ElementNodeRefCache nodeRefCache, IEnumerable<IElement> nodes) {
			List<ElementNodeRef> nodeRefs = new List<ElementNodeRef>();
			foreach(IElement node in nodes) {
				ElementNodeRef nodeRef = nodeRefCache.GetNodeRef(node);
				nodeRefs.Add(nodeRef);
			}
			writer.Write(nodeRefs.Count);
			foreach(var nodeRef in nodeRefs)
				WriteNodeRef(writer, nodeRef);
		}
		void WriteNodeRef(BinaryWriter writer, ElementNodeRef nodeRef) {
			writer.Write(nodeRef.BlockIndex);
			writer.Write(nodeRef.ChildIndex);
		}
		/// <summary>
		/// Mirrors WriteNodeRefs; each pair is turned back into an element by the given block's
		/// cache.
		/// </summary>
		IEnumerable<IElement> ReadNodeRefs(BinaryReader reader, ElementNodeRefCache nodeRefCache) {
			List<IElement> result = new List<IElement>();
			int count = reader.ReadInt32();
			for(int i = 0; i < count; ++i) {
				ElementNodeRef nodeRef = ReadNodeRef(reader);
				IElement node = nodeRefCache.GetNode(nodeRef);
				result.Add(node);
			}
			return result;
		}
		ElementNodeRef ReadNodeRef(BinaryReader reader) {
			return new ElementNodeRef() {
				BlockIndex = reader.ReadInt32(),
				ChildIndex = reader.ReadInt32()
			};
		}
		/// <summary>
		/// Builds a cache for a block index only once per read or write pass and reuses it. An
		/// index outside _NormalizedBlocks gives a cache built over a null block, so the blocks
		/// must be loaded before node lists are read.
		/// </summary>
		ElementNodeRefCache GetNodeRefCache(Dictionary<int, ElementNodeRefCache> blockNodeRefCache, int blockIndex) {
			ElementNodeRefCache nodeRefCache;
			if(!blockNodeRefCache.TryGetValue(blockIndex, out nodeRefCache)) {
				IElement block = null;
				if(blockIndex >= 0 && blockIndex < _NormalizedBlocks.Count)
					block = _NormalizedBlocks[blockIndex];
				nodeRefCache = new ElementNodeRefCache();
				nodeRefCache.CacheBlock(block, blockIndex);
				blockNodeRefCache.Add(blockIndex, nodeRefCache);
			}
			return nodeRefCache;
		}
		/// <summary>
		/// Layout: Int32 count, then for each fingerprint BlockIndex, HashCode and the range, six
		/// Int32 values per entry.
		/// </summary>
		void WriteFingerPrints(BinaryWriter writer) {
			writer.Write(_FingerPrints.Count);
			foreach(DuplicateCodeBlockFingerPrint fingerPrint in _FingerPrints) {
				writer.Write(fingerPrint.BlockIndex);
				writer.Write(fingerPrint.HashCode);
				WriteTextRange(writer, fingerPrint.Range);
			}
		}
		/// <summary>
		/// Index is the position in _FingerPrints, which LoadFingerPrintNodes uses to find the
		/// matching node entry; Parent records this cache as the owner.
		/// </summary>
		void AddFingerPrint(DuplicateCodeBlockFingerPrint fingerPrint) {
			if(fingerPrint == null)
				return;
			fingerPrint.Index = _FingerPrints.Count;
			fingerPrint.Parent = this;
			_FingerPrints.Add(fingerPrint);
		}
		/// <summary>
		/// Index values are reassigned in read order, which matches the order WriteFingerPrints
		/// used.
		/// </summary>
		void ReadFingerPrints(BinaryReader reader) {
			_FingerPrints = new List<DuplicateCodeBlockFingerPrint>();
			int itemCount = reader.ReadInt32();
			for(int i = 0; i < itemCount; ++i) {
				int blockIndex = reader.ReadInt32();
				int hashCode = reader.ReadInt32();
				TextRange range = ReadTextRange(reader);
				DuplicateCodeBlockFingerPrint fingerPrint = new DuplicateCodeBlockFingerPrint();
				fingerPrint.BlockIndex = blockIndex;
				fingerPrint.HashCode = hashCode;
				fingerPrint.Range = range;
				AddFingerPrint(fingerPrint);
			}
		}
		/// <summary>
		/// Each node entry is written with the block index of the fingerprint at the same position,
		/// which relies on the two lists being parallel; a node list longer than the fingerprint
		/// list would index past _FingerPrints.
		/// </summary>
		void WriteFingerPrintNodes(BinaryWriter writer) {
			Dictionary<int, ElementNodeRefCache> blockNodeRefCache = new Dictionary<int, ElementNodeRefCache>();
			int index = 0;
			writer.Write(_FingerPrintNodes.Count);
			foreach(DuplicateCodeBlockFingerPrintNodes fingerPrintNodes in _FingerPrintNodes) {
				DuplicateCodeBlockFingerPrint fingerPrint = _FingerPrints[index];
				int blockIndex = fingerPrint.BlockIndex;
				writer.Write(blockIndex);
				ElementNodeRefCache nodeRefCache = GetNodeRefCache(blockNodeRefCache, blockIndex);
				WriteNodeRefs(writer, nodeRefCache, fingerPrintNodes.Nodes);
				++index;
			}
		}
		/// <summary>
		/// Entries are appended in stream order so position i again matches fingerprint i.
		/// </summary>
		void ReadFingerPrintNodes(BinaryReader reader) {
			_FingerPrintNodes = new List<DuplicateCodeBlockFingerPrintNodes>();
			Dictionary<int, ElementNodeRefCache> blockNodeRefCache = new Dictionary<int, ElementNodeRefCache>();
			int itemCount = reader.ReadInt32();
			for(int i = 0; i < itemCount; ++i) {
				int blockIndex = reader.ReadInt32();
				ElementNodeRefCache nodeRefCache = GetNodeRefCache(blockNodeRefCache, blockIndex);
				IEnumerable<IElement> nodes = ReadNodeRefs(reader, nodeRefCache);
				DuplicateCodeBlockFingerPrintNodes fingerPrintNodes = new DuplicateCodeBlockFingerPrintNodes();
				fingerPrintNodes.AddNodes(nodes);
				_FingerPrintNodes.Add(fingerPrintNodes);
			}
		}
		/// <summary>
		/// If any of the parent, file, project or cache file system is missing, nothing is loaded
		/// and the released flag stays set, so a later request tries again. Blocks are read before
		/// nodes because node references are resolved against _NormalizedBlocks.
		/// </summary>
		void LoadBlocksAndFingerPrintNodes() {
			if(Parent == null || File == null)
				return;
			ProjectElement project = File.Project as ProjectElement;
			if(project == null)
				return;
			CacheFileSystem fileSystem = Parent.GetCacheFileSystem();
			if(fileSystem == null)
				return;
			ReadBlocks(fileSystem, project);
			ReadFingerPrintNodes(fileSystem);
			_BlocksAreReleased = false;
		}
		/// <summary>
		/// The "-Blocks" stream holds the block parent records first, then the block collection;
		/// UseSeparateMembersStorage is set to false as WriteBlocks does before writing.
		/// </summary>
		void ReadBlocks(CacheFileSystem fileSystem, ProjectElement project) {
			_NormalizedBlocks = new List<IElement>();
			string fileName = FileName;
			string cacheFileName = ProjectDuplicateCodeDataCache.GetCacheFileName(fileName);
			string cacheStreamName = cacheFileName + "-Blocks";
			Stream blocksStream = fileSystem.Read(cacheStreamName);
			BinaryReader reader = new BinaryReader(blocksStream);
			List<IElement> blockParents = ReadBlockParents(reader, project);
			ProjectSourceModelCache.UseSeparateMembersStorage = false;
			IElementCollection blocks = ProjectSourceModelCache.Read(reader, project, File);
			// Parents saved by WriteBlockParents are reattached to the read blocks by position.
			SetBlockParents(blocks, blockParents);
			_NormalizedBlocks.AddRange(blocks);
		}
		/// <summary>
		/// Stops at the shorter of the two lists; null parents and elements that are not
		/// IElementModifier are left unchanged.
		/// </summary>
		void SetBlockParents(IElementCollection elements, List<IElement> blockParents) {
			if(elements == null || blockParents == null)
				return;
			int elementCount = elements.Count;
			for (int i = 0, count = blockParents.Count; i < count; ++i) {
				if(i >= elementCount)
					return;
				IElement blockParent = blockParents[i];
				if(blockParent != null) {
					IElement element = elements[i];
					IElementModifier modifier = element as IElementModifier;
					if(modifier != null)
						modifier.SetParent(blockParent);
				}
			}
		}
		void ReadFingerPrintNodes(CacheFileSystem fileSystem) {
			string fileName = FileName;
			string cacheFileName = ProjectDuplicateCodeDataCache.GetCacheFileName(fileName);
			string cacheStreamName = cacheFileName + "-FingerPrintNodes";
			Stream nodeStream = fileSystem.Read(cacheStreamName);
			BinaryReader reader = new BinaryReader(nodeStream);
			ReadFingerPrintNodes(reader);
		}
		/// <summary>
		/// Main stream layout: file signature, settings signature, fingerprints, the order
		/// ReadFromDisk reads them. A null file signature is replaced by one built from FileName.
		/// The memory stream is rewound so the file system receives it from its start.
		/// </summary>
		void WriteSignatureAndFingerPrints(CacheFileSystem fileSystem, FileSignature signature, FileDuplicateCodeSettingsSignature settingsSignature) {
			string fileName = FileName;
			string cacheFileName = ProjectDuplicateCodeDataCache.GetCacheFileName(fileName);
			MemoryStream fingerPrintsMemoryStream = new MemoryStream();
			BinaryWriter writer = new BinaryWriter(fingerPrintsMemoryStream);
			if(signature == null)
				signature = new FileSignature(FileName);
			signature.Write(writer);
			settingsSignature.Write(writer);
			WriteFingerPrints(writer);
			writer.Flush();
			fingerPrintsMemoryStream.Seek(0, SeekOrigin.Begin);
			fileSystem.Write(cacheFileName, fingerPrintsMemoryStream);
		}
		/// <summary>
		/// Does nothing without a file system or a source file.
		/// </summary>
		void WriteBlocksAndFingerPrintNodes(CacheFileSystem fileSystem) {
			if(fileSystem == null || File == null)
				return;
			WriteBlocks(fileSystem);
			WriteFingerPrintNodes(fileSystem);
		}
		void WriteBlocks(CacheFileSystem fileSystem) {
			string fileName = FileName;
			string cacheFileName = ProjectDuplicateCodeDataCache.GetCacheFileName(fileName);
			string cacheStreamName = cacheFileName + "-Blocks";
			MemoryStream blocksMemoryStream = new MemoryStream();
			BinaryWriter writer = new BinaryWriter(blocksMemoryStream);
			WriteBlockParents(writer, _NormalizedBlocks);
			IElementCollection blocks = new IElementCollection();
			blocks.AddRange(_NormalizedBlocks);
			ProjectSourceModelCache.UseSeparateMembersStorage = false;
			ProjectSourceModelCache.Write(writer, blocks);
			writer.Flush();
			blocksMemoryStream.Seek(0, SeekOrigin.Begin);
			fileSystem.Write(cacheStreamName, blocksMemoryStream);
		}
		/// <summary>
		/// For each block writes the file name of its parent's first file (empty when there is no
		/// parent or file) and the start line and offset of the parent's first name range. A null
		/// list writes only a count of 0.
		/// </summary>
		void WriteBlockParents(BinaryWriter writer, List<IElement> blocks) {
			if(blocks == null) {
				writer.Write(0);
				return;
			}
			writer.Write(blocks.Count);
			foreach(IElement block in blocks) {
				IElement parent = block.Parent;
				string fileName = (parent == null || parent.FirstFile == null) ? string.Empty : parent.FirstFile.Name;
				if(fileName == null)
					fileName = string.Empty;
				SourceRange parentRange = parent == null ? SourceRange.Empty : parent.FirstNameRange.ToSourceRange();
				writer.Write(fileName);
				writer.Write(parentRange.Start.Line);
				writer.Write(parentRange.Start.Offset);
			}
		}
		/// <summary>
		/// Each parent is found again as the element at the saved line and offset in the project's
		/// disk file, then mapped into the source model's snapshot structure. An empty file name or
		/// a failed lookup adds null, so positions still line up with the blocks.
		/// </summary>
		List<IElement> ReadBlockParents(BinaryReader reader, ProjectElement project) {
			List<IElement> blockParents = new List<IElement>();
			int count = reader.ReadInt32();
			if(count == 0)
				return blockParents;
			for(int i = 0; i < count; ++i) {
				string fileName = reader.ReadString();
				int line = reader.ReadInt32();
				int offset = reader.ReadInt32();
				if(string.IsNullOrEmpty(fileName)) {
					blockParents.Add(null);
					continue;
				}
				IElement blockParent = null;
				if(project != null) {
					SourceFile diskFile = project.FindDiskFile(fileName);
					if(diskFile != null) {
						// The try/finally makes EndThreadHandling run even if the lookup throws.
						diskFile.StartThreadHandling();
						try {
							blockParent = diskFile.GetChildAt(line, offset);
							if(blockParent != null && project.SourceModel != null)
								blockParent = project.SourceModel.FindElementInSnapshotStructure(blockParent);
						} finally {
							diskFile.EndThreadHandling();
						}
					}
				}
				blockParents.Add(blockParent);
			}
			return blockParents;
		}
		/// <summary>
		/// Writes the node lists into the "-FingerPrintNodes" stream, rewinding the memory stream
		/// before it is handed to the file system.
		/// </summary>
		void WriteFingerPrintNodes(CacheFileSystem fileSystem) {
			string fileName = FileName;
			string cacheFileName = ProjectDuplicateCodeDataCache.GetCacheFileName(fileName);
			string cacheStreamName = cacheFileName + "-FingerPrintNodes";
			MemoryStream nodesMemoryStream = new MemoryStream();
			BinaryWriter writer = new BinaryWriter(nodesMemoryStream);
			WriteFingerPrintNodes(writer);
			writer.Flush();
			nodesMemoryStream.Seek(0, SeekOrigin.Begin);
			fileSystem.Write(cacheStreamName, nodesMemoryStream);
		}
		#endregion
		#endregion
		#region Internal Members
		/// <summary>
		/// Fingerprints stay in memory; only blocks and node lists are dropped, and the next
		/// RequestNormalizedBlocks reloads them from the cache streams.
		/// </summary>
		internal void ReleaseBlocksAndFingerPrintNodes() {
			_NormalizedBlocks.Clear();
			_FingerPrintNodes.Clear();
			_BlocksAreReleased = true;
		}
		/// <summary>
		/// Makes sure the nodes are loaded, then finds them by the fingerprint's Index, which
		/// relies on the two lists staying parallel.
		/// </summary>
		internal IEnumerable<IElement> LoadFingerPrintNodes(DuplicateCodeBlockFingerPrint fingerPrint) {
			if(fingerPrint == null)
				return null;
			RequestNormalizedBlocks();
			int index = fingerPrint.Index;
			DuplicateCodeBlockFingerPrintNodes fingerPrintNodes = _FingerPrintNodes[index];
			return fingerPrintNodes.Nodes;
		}
		#endregion
		#region Public Members
		/// <summary>
		/// File and Parent are needed for lazy loading; FileName gives the cache stream names
		/// through GetCacheFileName.
		/// </summary>
		public SourceFile File;
		public ProjectDuplicateCodeDataCache Parent;
		public string FileName;
		/// <summary>
		/// With null blocks the list is left empty and the fingerprint lists and released flag are
		/// not changed.
		/// </summary>
		public void SetNormalizedBlocks(IElementCollection blocks) {
			_NormalizedBlocks = new List<IElement>();
			if(blocks == null)
				return;
			_NormalizedBlocks.AddRange(blocks);
			BuildFingerPrintsAndFingerPrintNodes();
			_BlocksAreReleased = false;
		}
		/// <summary>
		/// Writes the fingerprint stream first, then the blocks and node streams.
		/// </summary>
		public void WriteToDisk(CacheFileSystem fileSystem, FileSignature signature, FileDuplicateCodeSettingsSignature settingsSignature) {
			if(fileSystem == null)
				return;
			WriteSignatureAndFingerPrints(fileSystem, signature, settingsSignature);
			WriteBlocksAndFingerPrintNodes(fileSystem);
		}
		/// <summary>
		/// The signatures are read to move the reader past them and are not compared here; if the
		/// file signature reads as null, or the settings signature does, no fingerprints are
		/// loaded.
		/// </summary>
		public void ReadFromDisk(CacheFileSystem fileSystem) {
			if(fileSystem == null)
				return;
			string fileName = FileName;
			string cacheFileName = ProjectDuplicateCodeDataCache.GetCacheFileName(fileName);
			Stream fingerprintsDataStream = fileSystem.Read(cacheFileName);
			BinaryReader reader = new BinaryReader(fingerprintsDataStream);
			FileSignature signature = FileSignature.Read(reader);
			if(signature == null)
				return;
			FileDuplicateCodeSettingsSignature settingsSignature = FileDuplicateCodeSettingsSignature.Read(reader);
			if(settingsSignature == null)
				return;
			ReadFingerPrints(reader);
		}
		/// <summary>
		/// Returns the in-memory list when blocks are loaded; otherwise tries a load, which may
		/// leave the list as it was.
		/// </summary>
		public IEnumerable<IElement> RequestNormalizedBlocks() {
			if(!_BlocksAreReleased)
				return _NormalizedBlocks;
			LoadBlocksAndFingerPrintNodes();
			return _NormalizedBlocks;
		}
		public IEnumerable<DuplicateCodeBlockFingerPrint> GetFingerPrints() {
			return _FingerPrints;
		}
		/// <summary>
		/// Uses local time.
		/// </summary>
		public void UpdateAccessTime() {
			_AccessTime = DateTime.Now;
		}
		public DateTime AccessTime {
			get { return _AccessTime; }
		}
		#endregion
	}
	/// <summary>
	/// Stores only the settings type id as one Int32; two signatures match when the ids are equal.
	/// </summary>
	public class FileDuplicateCodeSettingsSignature {
		/// <summary>
		/// A null provider falls back to the default provider, as GetDuplicateCodeSettings does.
		/// </summary>
		public static FileDuplicateCodeSettingsSignature CreateFrom(IDuplicateCodeSettingsProvider settingsProvider) {
			if(settingsProvider == null)
				settingsProvider = new DefaultDuplicateCodeSettingsProvider();
			IDuplicateCodeSettings settings = settingsProvider.GetDuplicateCodeSettings();
			return new FileDuplicateCodeSettingsSignature() {
				_SettingsTypeID = settings.SettingsTypeID
			};
		}
		public static FileDuplicateCodeSettingsSignature Read(BinaryReader reader) {
			return new FileDuplicateCodeSettingsSignature() {
				_SettingsTypeID = reader.ReadInt32()
			};
		}
		public void Write(BinaryWriter writer) {
			writer.Write(_SettingsTypeID);
		}
		public bool Match(FileDuplicateCodeSettingsSignature signature) {
			return _SettingsTypeID == signature._SettingsTypeID;
		}
		#region Private Members
		int _SettingsTypeID;
		#endregion
	}
}
