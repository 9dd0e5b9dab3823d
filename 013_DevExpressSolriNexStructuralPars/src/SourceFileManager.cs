/*
 * Keeps a registry of source file proxies keyed by path and parses them into full SourceFile trees
 * on demand. Text comes from the document service or from disk. The parser is picked by file
 * extension unless the file's project claims that extension. After parsing, disk time and size are
 * copied onto both the proxy and the parsed file, the two are synchronized, and the proxy may be
 * replaced by the parsed object. The remaining public members add, find, rename and remove proxies
 * by path, with older "Disc" names forwarding to them.
 */
using System;
using System.IO;
using System.Collections;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.Patterns;

namespace DevExpress.SolriNex.StructuralParser {
	public class SourceFileManager : DemandObjectManager, ISourceFileManager {

		private ILanguageService _LanguageService;

		/// <summary>
		/// A language service is required because every parse picks its parser through it.
		/// </summary>
		public SourceFileManager(ILanguageService languageService) {
			if (languageService == null) {
				throw new ArgumentNullException("languageService");
			}
			_LanguageService = languageService;
		}

		/// <summary>
		/// Builds a new list from the keys of Proxies on each call, so callers get a snapshot; with
		/// no proxies the shared NodeList.Empty is returned.
		/// </summary>
		private NodeList GetDiskFiles() {
			if (Proxies == null || Proxies.Count == 0) {
				return NodeList.Empty;
			}

			ArrayList arrayList = new ArrayList(Proxies.Keys);
			NodeList diskFiles = new NodeList();
			diskFiles.AddRange(arrayList);

			return diskFiles;
		}

		/// <summary>
		/// Reads the file's current text from the document service by file name; without that
		/// service the result is null.
		/// </summary>
		private ISourceReader GetDocumentCodeReader(SourceFile fileNode) {

			if (!ParserServices.HasDocumentServices) {
				return null;
			}

			IDocumentServices documentServices = ParserServices.DocumentServices;
			string text = documentServices.GetText(fileNode.Name, true);

			return new SourceStringReader(text);
		}

		/// <summary>
		/// Source order: the document text when the document service exists and the proxy is not
		/// thread-handled, else the disk file if it exists, else the document text again. Any
		/// exception gives null, which ParseFile treats as nothing to parse.
		/// </summary>
		private ISourceReader GetSourceReader(SourceFile fileNode, bool threadHandling) {

			if (fileNode == null) {
				return null;
			}

			try {

				if (ParserServices.HasDocumentServices && !threadHandling) {
					return GetDocumentCodeReader(fileNode);
				}

				if (File.Exists(fileNode.Name)) {
					return new SourceReader(fileNode.Name);
				}
				else {
					return GetDocumentCodeReader(fileNode);
				}
			}
			catch {
				return null;
			}
		}

		/// <summary>
		/// Flags are tested by mask, e.g. mode BindComments|SaveUserFormat sets both options, and
		/// None clears both. SaveUserFormat is also copied onto the file itself. The reader is
		/// disposed in the finally block, whatever the parse returns or throws.
		/// </summary>
		private LanguageElement ParseFile(ParserBase parser, SourceFile fileNode, bool threadHandling, string ext, ParsingMode mode) {

			if (parser == null || fileNode == null) {
				return null;
			}

			ISourceReader sourceReader = GetSourceReader(fileNode, threadHandling);

			if (sourceReader == null) {
				return null;
			}

			try {
				ParserContext parserContext = new ParserContext();

				parserContext.Document = fileNode.Document;
				parserContext.Context = fileNode;
				parserContext.SourceFile = fileNode;
				parserContext.SourceReader = sourceReader;
				parserContext.AllowCommentsInParseTree = (mode & ParsingMode.BindComments) == ParsingMode.BindComments;
				parserContext.SaveUserFormat = (mode & ParsingMode.SaveUserFormat) == ParsingMode.SaveUserFormat;
				fileNode.SaveUserFormat = parserContext.SaveUserFormat;
				parserContext.AutoSetValues();

				ProjectElement projectElement = fileNode.Project as ProjectElement;

				// A project element that supports the extension parses the file instead of the
				// language parser.
				if (projectElement != null && projectElement.SupportFileExtension(ext)) {
					return projectElement.Parse(parserContext, sourceReader);
				}
				else {
					return parser.Parse(parserContext, sourceReader);
				}
			}
			finally {
				// make sure reader closed
				if (sourceReader != null && !sourceReader.IsDisposing && !sourceReader.IsDisposed) {
					sourceReader.Dispose();
				}
			}
		}

		/// <summary>
		/// On-demand creation binds comments and passes false for replacement, unlike the
		/// ISourceFileManager overloads.
		/// </summary>
		protected override object CreateObjectForProxy(IDemandObjectProxy proxy) {
			return GetParsedFile(proxy, ParsingMode.BindComments, false);
		}

		/// <summary>
		/// Only SourceFile proxies are handled. A fresh SourceFile from the parser gets the proxy's
		/// project and document before parsing. A result that is not a SourceFile, a missing parser
		/// or a missing created file gives null.
		/// </summary>
		internal object GetParsedFile(IDemandObjectProxy proxy, ParsingMode mode, bool needReplaceObject) {
			if (!(proxy is SourceFile)) {
				return null;
			}

			SourceFile diskFile = (SourceFile)proxy;

			// The extension keeps its dot, e.g. "Default.aspx" gives ".aspx"; a name without an
			// extension gives an empty string.
			string ext = Path.GetExtension(diskFile.Name);
			ParserBase parserFromFile = LanguageService.GetParserFromFileExt(ext);

			if (parserFromFile == null) {
				return null;
			}

			SourceFile createdFile = (SourceFile)parserFromFile.GetSourceFile(diskFile.Name);

			if (createdFile == null) {
				return null;
			}

			ProjectElement projectElement = diskFile.Project as ProjectElement;

			if (projectElement != null) {
				createdFile.AssignProject(projectElement);
			}

			IDocument diskFileDocument = diskFile.Document;

			if (diskFileDocument != null) {
				createdFile.SetDocument(diskFileDocument);
			}

			LanguageElement element = ParseFile(parserFromFile, createdFile, diskFile.IsThreadHandling, ext, mode);

			if (element is SourceFile) {

				// Time and size stay at MinValue and 0 when the file is absent or FileInfo throws,
				// and the proxy and the parsed file receive the same pair.
				DateTime fileTime = DateTime.MinValue;
				long fileSize = 0;
				FileInfo info;

				try {
					info = new FileInfo(diskFile.Name);
					if (info.Exists) {
						fileTime = info.LastWriteTime;
						fileSize = diskFile.FileSize = info.Length;
					}
				}
				catch {
				}

				diskFile.LastWriteTime = fileTime;
				diskFile.FileSize = fileSize;

				SourceFile parsedDiskFile = (SourceFile)element;

				if (parsedDiskFile.Document == null) {
					parsedDiskFile.SetDocument(diskFileDocument);
				}

				parsedDiskFile.LastWriteTime = fileTime;
				parsedDiskFile.FileSize = fileSize;

				diskFile.Synchronize(parsedDiskFile);

				if (needReplaceObject) {
					ReplaceObject(diskFile, parsedDiskFile);
				}

				if (diskFile.IsOpened) {
					parsedDiskFile.Open();
				}

				// The flag is cleared before the callback, so the reload is reported once per
				// parse that finds it set.
				if (diskFile.NeedReload) {
					diskFile.NeedReload = false;
					ParserServices.SourceModelService.OnAfterPreprocessMacro(parsedDiskFile.Name, diskFileDocument, parsedDiskFile);
				}

				return parsedDiskFile;
			}

			return null;
		}

		#region ISourceFileManager Members

		/// <summary>
		/// The bool maps to BindComments or None; both interface overloads ask for the proxy to be
		/// replaced by the parsed file.
		/// </summary>
		ISourceFile ISourceFileManager.GetParsedFile(ISourceFile proxy, bool bindComments) {

			ParsingMode mode = ParsingMode.None;

			if (bindComments) {
				mode = ParsingMode.BindComments;
			}

			object parsedFile = GetParsedFile(proxy as IDemandObjectProxy, mode, true);

			return parsedFile as ISourceFile;
		}

		ISourceFile ISourceFileManager.GetParsedFile(ISourceFile proxy, ParsingMode mode) {

			object parsedFile = GetParsedFile(proxy as IDemandObjectProxy, mode, true);

			return parsedFile as ISourceFile;
		}

		#endregion

		#region Obsolete API
		/// <summary>
		/// Members in this region forward unchanged to their "Disk" counterparts and are hidden
		/// from editor completion.
		/// </summary>
		[Obsolete("Use AddDiskFile instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public SourceFile AddDiscFile(string path) {
			return AddDiskFile(path);
		}

		[Obsolete("Use AddDiskFiles instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public SourceFile[] AddDiscFiles(string[] files) {
			return AddDiskFiles(files);
		}

		[Obsolete("Use DiskFiles instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public NodeList DiscFiles {
			get {
				return DiskFiles;
			}
		}

		[Obsolete("Use FindDiskFile instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public SourceFile FindDiscFile(string path) {
			return FindDiskFile(path);
		}

		[Obsolete("Use FindDiskFile instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public SourceFile FindDiscFile(SourceFile file) {
			return FindDiskFile(file);
		}

		[Obsolete("Use RemoveDiskFile instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public void RemoveDiscFile(string path) {
			RemoveDiskFile(path);
		}

		[Obsolete("Use RenameDiskFile instead.")]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public void RenameDiscFile(string oldPath, string newPath) {
			RenameDiskFile(oldPath, newPath);
		}

		#endregion

		/// <summary>
		/// If a file with the same name is already registered, that instance is returned and the
		/// argument is not added; a null or empty name gives null.
		/// </summary>
		public SourceFile AddDiskFile(SourceFile file) {
			if (file == null || file.Name == null || file.Name.Length == 0) {
				return null;
			}

			string key = file.Name;
			SourceFile result = FindDiskFile(key);

			if (result != null) {
				return result;
			}

			result = file;
			AddProxy(result);

			return result;
		}

		public SourceFile AddDiskFile(string path) {
			if (path == null || path.Length == 0) {
				return null;
			}

			SourceFile result = FindDiskFile(path);

			if (result != null) {
				return result;
			}

			result = new SourceFile(path);
			AddProxy(result);

			return result;
		}

		/// <summary>
		/// Empty paths are dropped, and repeated paths return the registered object each time. For
		/// example, ["a.cs", "", "a.cs"] gives two entries that are both the same SourceFile.
		/// </summary>
		public SourceFile[] AddDiskFiles(string[] files) {
			if (files == null || files.Length == 0) {
				return new SourceFile[0];
			}
			int l = files.Length;
			List<SourceFile> diskFiles = new List<SourceFile>(l);
			for (int i = 0; i < l; i++) {
				SourceFile diskFile = AddDiskFile(files[i]);
				if (diskFile != null) {
					diskFiles.Add(diskFile);
				}
			}
			return diskFiles.ToArray();
		}

		public void RemoveDiskFile(string path) {
			if (path == null || path.Length == 0) {
				return;
			}

			SourceFile result = FindDiskFile(path);

			if (result == null) {
				return;
			}

			RemoveProxy(result);
		}

		/// <summary>
		/// An empty new path means removal. Project symbols are invalidated before the name
		/// changes, and both the proxy and any live parsed object get the new name.
		/// </summary>
		public void RenameDiskFile(string oldPath, string newPath) {

			if (newPath == null || newPath.Length == 0) {
				RemoveDiskFile(oldPath);
				return;
			}

			if (oldPath == null || oldPath.Length == 0) {
				return;
			}

			SourceFile diskFile = FindDiskFile(oldPath);

			if (diskFile == null) {
				return;
			}

			diskFile.InvalidateProjectSymbols();

			diskFile.SetName(newPath);

			SourceFile parsedDiskFile = GetAliveObject(diskFile) as SourceFile;

			if (parsedDiskFile != null) {
				parsedDiskFile.SetName(newPath);
			}
		}

		/// <summary>
		/// The hash lookup runs under a lock on the manager instance; a null path or an empty
		/// registry returns null first.
		/// </summary>
		public SourceFile FindDiskFile(string path) {

			if (path == null) {
				return null;
			}

			if (ProxiesCount == 0) {
				return null;
			}

			SourceFile result;

			lock (this) {
				result = ProxiesHash[path] as SourceFile;
			}

			return result;
		}

		/// <summary>
		/// Matches by name, so the result is the registered instance, which may be a different
		/// object from the argument.
		/// </summary>
		public SourceFile FindDiskFile(SourceFile file) {

			if (Proxies == null || Proxies.Count == 0) {
				return null;
			}

			if (file == null) {
				return null;
			}

			return FindDiskFile(file.Name);
		}

		public bool ContainsFile(string path) {
			return FindDiskFile(path) != null;
		}

		public ILanguageService LanguageService {
			get { return _LanguageService; }
		}

		public NodeList DiskFiles {
			get { return GetDiskFiles(); }
		}
	}
}
