// Stand-in for the add-in's file and project elements: a source file holds its parsed tree, a project its files.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>An element that stands for a file on disk.</summary>
	[Serializable]
	public class PathElement : LanguageElement {
		string _FilePath = string.Empty;
		public PathElement() { }
		public PathElement(LanguageElementType elementType, string name) : base(elementType, name) { }
		public string FilePath { get { return _FilePath; } }
		public void SetFilePath(string path) { _FilePath = path ?? string.Empty; }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			PathElement path = source as PathElement;
			if (path != null) _FilePath = path._FilePath;
		}
	}

	/// <summary>A source file; its nodes are the parsed tree of its text.</summary>
	[Serializable]
	public class SourceFile : PathElement, ISourceFile, Patterns.IDemandObjectProxy {
		ProjectElement _Project;
		public SourceFile() : base(LanguageElementType.SourceFile, string.Empty) { }
		public SourceFile(string path) : base(LanguageElementType.SourceFile, path) {
			// a file's name is its full path
			SetFilePath(path);
		}
		public ProjectElement ProjectElement { get { return _Project; } }
		public void SetProject(ProjectElement project) { _Project = project; }
		public void AssignProject(ProjectElement project) { _Project = project; }
		public IDocument Document { get; private set; }
		public void SetDocument(IDocument document) { Document = document; }
		public bool IsThreadHandling { get; set; }
		public bool SaveUserFormat { get; set; }
		public long FileSize { get; set; }
		public DateTime LastWriteTime { get; set; }
		public bool IsOpened { get; private set; }
		public void Open() { IsOpened = true; }
		readonly object _ThreadLock = new object();
		/// <summary>Keeps other threads out of the file's tree until EndThreadHandling.</summary>
		public void StartThreadHandling() {
			System.Threading.Monitor.Enter(_ThreadLock);
			IsThreadHandling = true;
		}
		public void EndThreadHandling() {
			IsThreadHandling = false;
			System.Threading.Monitor.Exit(_ThreadLock);
		}
		public bool NeedReload { get; set; }
		/// <summary>Drops the file's types from its project's symbol table (a rename or a change makes them stale).</summary>
		public void InvalidateProjectSymbols() {
			ProjectSourceModelCache model = _Project == null ? null : _Project.SourceModel;
			if (model == null)
				return;
			System.Collections.ArrayList stale = new System.Collections.ArrayList();
			foreach (System.Collections.DictionaryEntry entry in model.ProjectSymbols)
				if (entry.Value is IElement && ((IElement)entry.Value).FirstFile == this)
					stale.Add(entry.Key);
			foreach (object key in stale)
				model.ProjectSymbols.Remove(key);
		}
		/// <summary>Takes over the parsed tree of file.</summary>
		public void Synchronize(SourceFile file) {
			if (file == null || file == this) return;
			RemoveNodes();
			foreach (LanguageElement node in file.Nodes.ToArray())
				AddNode(node);
			SourceCode = file.SourceCode;
			Code = file.Code;
			Language = file.Language;
			IsLoaded = true;
		}
		/// <summary>The language an ASP.NET page declares (its Page directive), or null for other files.</summary>
		public string AspPageLanguage { get; set; }
		public bool IsAspFile {
			get {
				string extension = Path.GetExtension(FilePath).ToLowerInvariant();
				return extension == ".aspx" || extension == ".ascx" || extension == ".master" || extension == ".asax";
			}
		}
		/// <summary>The file as it stands on disk (the element caches keep this proxy, not the tree).</summary>
		public SourceFile GetSourceFileProxy() { return this; }
		public SourceFileBuildAction LoadBuildAction { get { return BuildAction; } }
		/// <summary>The innermost node whose range holds point.</summary>
		public LanguageElement GetNodeAt(SourcePoint point) {
			LanguageElement result = null;
			foreach (LanguageElement element in AllDescendants())
				if (element.Range.Contains(point) && (result == null || result.Range.Contains(element.Range)))
					result = element;
			return result;
		}
		/// <summary>The file's using aliases (alias → namespace or type).</summary>
		public System.Collections.Specialized.NameValueCollection AliasList {
			get {
				System.Collections.Specialized.NameValueCollection result = new System.Collections.Specialized.NameValueCollection();
				foreach (LanguageElement element in AllDescendants()) {
					AliasDeclaration alias = element as AliasDeclaration;
					if (alias != null)
						result[alias.Alias] = alias.Expression;
				}
				return result;
			}
		}
		public ParserLanguageID Language { get; set; }
		public SourceFileBuildAction BuildAction { get; set; } = SourceFileBuildAction.Build;
		public bool IsLoaded { get; protected set; }
		/// <summary>The text the tree was parsed from.</summary>
		public string SourceCode { get; set; }
		/// <summary>The server code of a page (its &lt;% %&gt; blocks), or null.</summary>
		public LanguageElement Code { get; set; }
		/// <summary>Reads the file from disk and parses it, if its language has a parser.</summary>
		public virtual void LoadCache() {
			if (IsLoaded || string.IsNullOrEmpty(FilePath) || !File.Exists(FilePath))
				return;
			IsLoaded = true;
			SourceFileParser.Parse(this, File.ReadAllText(FilePath));
		}
		public void Parse(string code) {
			IsLoaded = true;
			SourceFileParser.Parse(this, code);
		}
		/// <summary>A file made of code in the named language ("CSharp", "Basic", "JavaScript").</summary>
		public static SourceFile Parse(string code, string language) {
			ParserLanguageID id = ParserLanguage.FromString(language);
			SourceFile file = new SourceFile("Generated" + (id == ParserLanguageID.Basic ? ".vb" : id == ParserLanguageID.JavaScript ? ".js" : ".cs"));
			file.Parse(code);
			return file;
		}
		string ISourceFile.FilePath { get { return FilePath; } }
	}

	/// <summary>A project: its files (as nodes) and its properties.</summary>
	[Serializable]
	public class ProjectElement : PathElement, IProjectElement {
		ProjectSourceModelCache _SourceModel;
		FilesCacheBase _FilesCache;
		public ProjectElement() : base(LanguageElementType.ProjectElement, string.Empty) { }
		/// <summary>Builds the project from a Visual Studio project: its files and references.</summary>
		public static ProjectElement LoadProject(EnvDTE.Project project) {
			if (project == null) return null;
			ProjectElement result = new ProjectElement(project.Name, project.FullName);
			result.Kind = project.Kind;
			result.Language = string.Equals(Path.GetExtension(project.FullName), ".vbproj", StringComparison.OrdinalIgnoreCase) ? "Basic" : "CSharp";
			if (project.ProjectItems != null)
				result.AddItems(project.ProjectItems);
			VSLangProj.VSProject vsProject = project.Object as VSLangProj.VSProject;
			if (vsProject != null && vsProject.References != null)
				foreach (VSLangProj.Reference reference in vsProject.References) {
					AssemblyReference assemblyReference = new AssemblyReference(reference.Name) { FilePath = reference.Path };
					if (reference.SourceProject != null)
						assemblyReference.SetSourceProjectFullName(reference.SourceProject.FullName);
					result.AssemblyReferences.Add(assemblyReference);
				}
			return result;
		}
		void AddItems(EnvDTE.ProjectItems items) {
			foreach (EnvDTE.ProjectItem item in items) {
				if (item.FileCount > 0) {
					string path = item.get_FileNames(1);
					if (!string.IsNullOrEmpty(path) && File.Exists(path) && SourceFileParser.GetLanguage(path) != ParserLanguageID.None) {
						SourceFile file = new SourceFile(path);
						file.SetProject(this);
						file.BuildAction = GetBuildAction(path);
						AddNode(file);
					}
				}
				if (item.ProjectItems != null && item.ProjectItems.Count > 0)
					AddItems(item.ProjectItems);
			}
		}
		public string Kind { get; set; }
		public NodeList AssemblyReferences { get; } = new NodeList();
		public ProjectSourceModelCache SourceModel {
			get {
				if (_SourceModel == null) {
					_SourceModel = new ProjectSourceModelCache(this);
					_SourceModel.SyncProjectSymbols();
				}
				return _SourceModel;
			}
		}
		public void RebuildSourceModelCache() { _SourceModel = null; }
		/// <summary>Where the project's caches are kept: under the add-in's cache folder, by the project's path.</summary>
		public string GetStorageBasePath() {
			if (string.IsNullOrEmpty(FilePath))
				return string.Empty;
			return Path.Combine(DevExpress.SolriNex.Common.ZenmeRixPaths.GetInstance().CacheStorageRoot, CacheUtils.GetHashedFileName(FilePath));
		}
		public FilesCacheBase CreateFilesCache(ISolutionElement solution) { return new FilesCacheBase(); }
		public void SetFilesCache(FilesCacheBase cache) { _FilesCache = cache; }
		public void StopFileWatcher() { }
		/// <summary>Makes sure the file of element is parsed.</summary>
		public void CompleteElementIfNeeded(LanguageElement element) { CompleteElement(element, false); }
		public void CompleteElement(LanguageElement element, bool full) {
			SourceFile file = element == null ? null : element.FileNode;
			if (file != null) file.LoadCache();
		}
		public bool SupportFileExtension(string extension) { return false; }
		public LanguageElement Parse(ParserContext context, ISourceReader reader) {
			ParserBase parser = SourceFileParser.GetLanguage("x" + context.SourceFile.FilePath) == ParserLanguageID.Basic ? (ParserBase)new VB10Parser() : new CSharp30Parser();
			return parser.Parse(context, reader);
		}
		public ProjectElement(string name, string filePath) : base(LanguageElementType.ProjectElement, name) {
			SetFilePath(filePath);
		}
		public string FullName { get { return FilePath; } }
		public string RootNamespace { get; set; }
		/// <summary>The project's language as the host names it ("CSharp", "Basic").</summary>
		public string Language { get; set; } = "CSharp";
		/// <summary>A web site project (its kind, or a folder opened without a project file).</summary>
		public bool IsWebSite {
			get { return string.Equals(Kind, WebSiteKind, StringComparison.OrdinalIgnoreCase) || (!string.IsNullOrEmpty(FilePath) && Directory.Exists(FilePath)); }
		}
		/// <summary>The project kind of Visual Studio web sites.</summary>
		public const string WebSiteKind = "{E24C65DC-7377-472b-9ABA-BC803B73C61A}";
		public ISourceFileCollection GetAllFiles() { return new ElementCollection<ISourceFile>(new List<SourceFile>(AllFiles)); }
		public bool IsCaseSensitive() { return ParserLanguage.FromString(Language) != ParserLanguageID.Basic; }
		/// <summary>Whether names are case sensitive where element stands (its file's language).</summary>
		public bool IsCaseSensitive(IElement element) {
			ISourceFile file = element == null ? null : element.FirstFile;
			return file == null ? IsCaseSensitive() : SourceFileParser.GetLanguage(file.FilePath) != ParserLanguageID.Basic;
		}
		public bool SupportsRootNamespace { get { return ParserLanguage.FromString(Language) == ParserLanguageID.Basic; } }
		/// <summary>Adds the file as a node of the project and loads it.</summary>
		public SourceFile AddFile(string path) {
			SourceFile file = new SourceFile(path);
			file.SetProject(this);
			file.BuildAction = GetBuildAction(path);
			AddNode(file);
			file.LoadCache();
			return file;
		}
		/// <summary>The build action of the file as the project file names its item (None, Compile, Content ...); Build where no item names it.</summary>
		public SourceFileBuildAction GetBuildAction(string path) {
			if (!File.Exists(FilePath))
				return SourceFileBuildAction.Build;
			System.Xml.XmlDocument document = new System.Xml.XmlDocument();
			document.Load(FilePath);
			foreach (System.Xml.XmlElement item in document.SelectNodes("//*[local-name()='ItemGroup']/*[@Include]"))
				if (string.Equals(Path.GetFullPath(Path.Combine(Path.GetDirectoryName(FilePath), item.GetAttribute("Include").Replace('\\', Path.DirectorySeparatorChar))), Path.GetFullPath(path), StringComparison.OrdinalIgnoreCase)) {
					SourceFileBuildAction action;
					return Enum.TryParse(item.LocalName, true, out action) ? action : SourceFileBuildAction.None;
				}
			return SourceFileBuildAction.Build;
		}
		public IEnumerable<SourceFile> AllFiles {
			get {
				foreach (object node in Nodes.ToArray())
					if (node is SourceFile)
						yield return (SourceFile)node;
			}
		}
		public IEnumerable<SourceFile> AllOpenFiles { get { return AllFiles; } }
		public IEnumerable AllNamespaces {
			get {
				foreach (SourceFile file in AllFiles)
					foreach (LanguageElement element in file.AllDescendants())
						if (element is Namespace)
							yield return element;
			}
		}
		public IEnumerable AllTypes {
			get {
				foreach (SourceFile file in AllFiles)
					foreach (LanguageElement element in file.AllDescendants())
						if (element is TypeDeclaration && !(element is TypeParameter))
							yield return element;
			}
		}
		public SourceFile FindDiskFile(string fileName) {
			if (string.IsNullOrEmpty(fileName)) return null;
			foreach (SourceFile file in AllFiles)
				if (string.Equals(file.FilePath, fileName, StringComparison.OrdinalIgnoreCase))
					return file;
			return null;
		}
		public virtual void Close() { RemoveNodes(); }
		public event EventHandler<SourceFileRemovedEventArgs> SourceFileRemoved;
		public event EventHandler<SourceFileRenamedEventArgs> SourceFileRenamed;
		public void RemoveFile(SourceFile file) {
			if (file == null || !Nodes.Contains(file)) return;
			RemoveNode(file);
			if (SourceFileRemoved != null) SourceFileRemoved(this, new SourceFileRemovedEventArgs(file));
		}
		public void RenameFile(SourceFile file, string newPath) {
			if (file == null) return;
			string oldPath = file.FilePath;
			file.SetFilePath(newPath);
			file.Name = newPath;
			if (SourceFileRenamed != null) SourceFileRenamed(this, new SourceFileRenamedEventArgs(file, oldPath, newPath));
		}
		public void RenameProject(string name, string fullName) {
			Name = name;
			SetFilePath(fullName);
		}
		string IProjectElement.FilePath { get { return FilePath; } }
	}
}
