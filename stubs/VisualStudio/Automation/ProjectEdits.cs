// Stand-in of the host's project edits: files and folders added to a project, renamed, excluded or deleted, and the
// project's references (VSLangProj), each written back to the project file as Visual Studio saves it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Xml;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class ProjectFile {
		ProjectReferences _References;
		/// <summary>The project's language model (VSLangProj.VSProject): its references.</summary>
		public object Object {
			get {
				if (_References == null)
					_References = new ProjectReferences(this);
				return _References;
			}
		}
		internal XmlDocument Document { get { return _Document; } }
		internal string Folder { get { return Path.GetDirectoryName(_FullName); } }
		internal List<ProjectFileItem> Items { get { return _Items; } }
		internal SolutionFolder Solution { get { return _Solution; } }

		/// <summary>The path as the project file names it: relative to the project's folder, with backslashes.</summary>
		internal string Relative(string path) {
			Uri folder = new Uri(Folder + Path.DirectorySeparatorChar);
			string result = Uri.UnescapeDataString(folder.MakeRelativeUri(new Uri(path)).ToString());
			return result.Replace('/', '\\');
		}
		internal XmlElement FindElement(string path) {
			string include = Relative(path);
			foreach (XmlElement item in _Document.SelectNodes("//*[local-name()='ItemGroup']/*[@Include]"))
				if (string.Equals(item.GetAttribute("Include"), include, StringComparison.OrdinalIgnoreCase))
					return item;
			return null;
		}
		/// <summary>Adds an item of the kind to the project file's first item group of that kind (or a new group).</summary>
		internal void Include(string kind, string include) {
			XmlElement project = _Document.DocumentElement;
			XmlElement group = null;
			foreach (XmlElement candidate in project.SelectNodes("*[local-name()='ItemGroup']"))
				if (candidate.SelectSingleNode("*[local-name()='" + kind + "']") != null) {
					group = candidate;
					break;
				}
			if (group == null) {
				group = _Document.CreateElement("ItemGroup", project.NamespaceURI);
				project.AppendChild(group);
			}
			XmlElement item = _Document.CreateElement(kind, project.NamespaceURI);
			item.SetAttribute("Include", include);
			group.AppendChild(item);
			Save();
		}
		internal void Exclude(XmlElement element) {
			if (element == null)
				return;
			XmlNode group = element.ParentNode;
			group.RemoveChild(element);
			if (group.SelectNodes("*").Count == 0)
				group.ParentNode.RemoveChild(group);
			Save();
		}
		internal void Save() {
			_Document.Save(_FullName);
		}

		public ProjectItem AddFromFile(string FileName) {
			return ProjectFileItem.AddFile(this, _Items, FileName);
		}
		public ProjectItem AddFromDirectory(string Directory) {
			return ProjectFileItem.AddDirectory(this, _Items, Directory);
		}
		/// <summary>
		/// The Kind argument is ignored in this stub and a plain folder is always made, unlike the
		/// host, which takes Kind as the kind of folder to add.
		/// </summary>
		public ProjectItem AddFolder(string Name, string Kind) {
			return ProjectFileItem.AddDirectory(this, _Items, Path.Combine(Folder, Name));
		}
	}

	public sealed partial class ProjectFileItem {
		readonly List<ProjectFileItem> _Items = new List<ProjectFileItem>();
		List<ProjectFileItem> _Owner;

		internal bool IsFolder { get { return _FullPath.EndsWith(Path.DirectorySeparatorChar.ToString(), StringComparison.Ordinal); } }
		/// <summary>A file or folder is no project of its own.</summary>
		public Project SubProject { get { return null; } }

		internal static ProjectFileItem AddFile(ProjectFile project, List<ProjectFileItem> items, string fileName) {
			string path = System.IO.Path.GetFullPath(fileName);
			if (!File.Exists(path))
				throw new FileNotFoundException("No such file", path);
			ProjectFileItem result = Find(items, path);
			if (result != null)
				return result;
			result = new ProjectFileItem(project, path) { _Owner = items };
			items.Add(result);
			if (project.FindElement(path) == null) {
				string extension = System.IO.Path.GetExtension(path).ToLowerInvariant();
				project.Include(extension == ".cs" || extension == ".vb" ? "Compile" : "None", project.Relative(path));
			}
			ProjectItemsEventSource events = ((Dte)project.DTE).HostEvents.ItemsOf(project);
			if (events != null)
				events.OnAdded(result);
			return result;
		}
		/// <summary>A folder with what it holds (the folder is made when it is not on disk yet).</summary>
		internal static ProjectFileItem AddDirectory(ProjectFile project, List<ProjectFileItem> items, string directory) {
			string path = System.IO.Path.GetFullPath(System.IO.Path.IsPathRooted(directory) ? directory : System.IO.Path.Combine(project.Folder, directory)).TrimEnd(System.IO.Path.DirectorySeparatorChar);
			System.IO.Directory.CreateDirectory(path);
			path += System.IO.Path.DirectorySeparatorChar;
			ProjectFileItem result = Find(items, path);
			if (result != null)
				return result;
			result = new ProjectFileItem(project, path) { _Owner = items };
			items.Add(result);
			if (project.FindElement(path) == null)
				project.Include("Folder", project.Relative(path));
			foreach (string file in System.IO.Directory.GetFiles(path))
				AddFile(project, result._Items, file);
			foreach (string folder in System.IO.Directory.GetDirectories(path))
				AddDirectory(project, result._Items, folder);
			return result;
		}
		static ProjectFileItem Find(List<ProjectFileItem> items, string path) {
			foreach (ProjectFileItem item in items)
				if (string.Equals(item._FullPath, path, StringComparison.OrdinalIgnoreCase))
					return item;
			return null;
		}
		List<ProjectFileItem> Owner { get { return _Owner ?? _Project.Items; } }

		public ProjectItem AddFromFile(string FileName) {
			return AddFile(_Project, _Items, FileName);
		}
		public ProjectItem AddFromDirectory(string Directory) {
			return AddDirectory(_Project, _Items, Directory);
		}
		/// <summary>
		/// As in the project-level AddFolder, Kind is ignored here, whereas the host reads it as
		/// the kind of folder to add.
		/// </summary>
		public ProjectItem AddFolder(string Name, string Kind) {
			return AddDirectory(_Project, _Items, System.IO.Path.Combine(_FullPath, Name));
		}

		/// <summary>Excludes the item (and what a folder holds) from the project; the files stay on disk.</summary>
		public void Remove() {
			foreach (ProjectFileItem item in _Items.ToArray())
				item.Remove();
			Owner.Remove(this);
			_Project.Exclude(_Project.FindElement(_FullPath));
			ProjectItemsEventSource events = ((Dte)DTE).HostEvents.ItemsOf(_Project);
			if (events != null)
				events.OnRemoved(this);
		}
		/// <summary>Removes the item from the project and deletes its file or folder.</summary>
		public void Delete() {
			Remove();
			if (IsFolder) {
				if (System.IO.Directory.Exists(_FullPath))
					System.IO.Directory.Delete(_FullPath, true);
			}
			else if (File.Exists(_FullPath))
				File.Delete(_FullPath);
		}
		/// <summary>Renames the file or folder on disk and in the project file (the open document follows).</summary>
		void Rename(string name) {
			bool folder = IsFolder;
			string oldPath = _FullPath.TrimEnd(System.IO.Path.DirectorySeparatorChar);
			string newPath = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(oldPath), name);
			if (folder)
				System.IO.Directory.Move(oldPath, newPath);
			else
				File.Move(oldPath, newPath);
			XmlElement element = _Project.FindElement(_FullPath);
			string oldInclude = _Project.Relative(_FullPath);
			_FullPath = folder ? newPath + System.IO.Path.DirectorySeparatorChar : newPath;
			if (element != null)
				element.SetAttribute("Include", _Project.Relative(_FullPath));
			if (folder)
				foreach (XmlElement item in _Project.Document.SelectNodes("//*[local-name()='ItemGroup']/*[@Include]"))
					if (item.GetAttribute("Include").StartsWith(oldInclude, StringComparison.OrdinalIgnoreCase))
						item.SetAttribute("Include", _Project.Relative(_FullPath) + item.GetAttribute("Include").Substring(oldInclude.Length));
			_Project.Save();
			foreach (ProjectFileItem item in _Items)
				item.Moved(oldPath + System.IO.Path.DirectorySeparatorChar, _FullPath);
			ProjectItemsEventSource events = ((Dte)DTE).HostEvents.ItemsOf(_Project);
			if (events != null)
				events.OnRenamed(this, System.IO.Path.GetFileName(oldPath));
		}
		void Moved(string oldFolder, string newFolder) {
			_FullPath = newFolder + _FullPath.Substring(oldFolder.Length);
			foreach (ProjectFileItem item in _Items)
				item.Moved(oldFolder, newFolder);
		}
	}

	/// <summary>The project's references, as its project file lists them (Reference and ProjectReference items).</summary>
	public sealed partial class ProjectReferences : VSLangProj.VSProject, VSLangProj.References {
		readonly ProjectFile _Project;
		public ProjectReferences(ProjectFile project) {
			_Project = project;
		}
		List<ProjectReference> List {
			get {
				List<ProjectReference> result = new List<ProjectReference>();
				foreach (XmlElement item in _Project.Document.SelectNodes("//*[local-name()='ItemGroup']/*[local-name()='Reference' or local-name()='ProjectReference']"))
					result.Add(new ProjectReference(this, item));
				return result;
			}
		}
		internal ProjectFile ProjectFile { get { return _Project; } }
		public VSLangProj.References References { get { return this; } }
		public Project Project { get { return _Project; } }
		public DTE DTE { get { return _Project.DTE; } }
		public object Parent { get { return this; } }
		public Project ContainingProject { get { return _Project; } }
		public int Count { get { return List.Count; } }
		public VSLangProj.Reference Item(object index) {
			if (index is int)
				return List[(int)index - 1];
			return Find((string)index);
		}
		public IEnumerator GetEnumerator() {
			return List.GetEnumerator();
		}
		public VSLangProj.Reference Find(string bstrIdentity) {
			foreach (ProjectReference reference in List)
				if (string.Equals(reference.Identity, bstrIdentity, StringComparison.OrdinalIgnoreCase) || string.Equals(reference.Name, bstrIdentity, StringComparison.OrdinalIgnoreCase))
					return reference;
			return null;
		}
		public VSLangProj.Reference Add(string bstrPath) {
			string name = Path.GetFileNameWithoutExtension(bstrPath);
			if (Find(name) == null)
				_Project.Include("Reference", File.Exists(bstrPath) ? name : bstrPath);
			return Find(name);
		}
		public VSLangProj.Reference AddProject(Project pProject) {
			if (pProject == null)
				throw new ArgumentNullException("pProject");
			if (Find(pProject.Name) == null)
				_Project.Include("ProjectReference", _Project.Relative(pProject.FullName));
			return Find(pProject.Name);
		}
	}

	public sealed partial class ProjectReference : VSLangProj.Reference {
		readonly ProjectReferences _References;
		readonly XmlElement _Element;
		public ProjectReference(ProjectReferences references, XmlElement element) {
			_References = references;
			_Element = element;
		}
		bool IsProject { get { return _Element.LocalName == "ProjectReference"; } }
		string Include { get { return _Element.GetAttribute("Include"); } }
		string FullPath {
			get { return System.IO.Path.GetFullPath(System.IO.Path.Combine(_References.ProjectFile.Folder, Include.Replace('\\', System.IO.Path.DirectorySeparatorChar))); }
		}
		/// <summary>An assembly's simple name, or the referenced project's name.</summary>
		public string Name {
			get {
				if (IsProject)
					return System.IO.Path.GetFileNameWithoutExtension(FullPath);
				int comma = Include.IndexOf(',');
				return comma < 0 ? Include : Include.Substring(0, comma);
			}
		}
		public string Identity { get { return Name; } }
		public string Path {
			get {
				XmlNode hint = _Element.SelectSingleNode("*[local-name()='HintPath']");
				return IsProject ? FullPath : hint == null ? string.Empty : hint.InnerText;
			}
		}
		public Project SourceProject {
			get {
				if (!IsProject)
					return null;
				foreach (ProjectFile project in _References.ProjectFile.Solution)
					if (string.Equals(project.FullName, FullPath, StringComparison.OrdinalIgnoreCase))
						return project;
				return null;
			}
		}
		public VSLangProj.prjReferenceType Type { get { return VSLangProj.prjReferenceType.prjReferenceTypeAssembly; } }
		/// <summary>Written as the item's Private metadata.</summary>
		public bool CopyLocal {
			get {
				XmlNode node = _Element.SelectSingleNode("*[local-name()='Private']");
				return node == null || !string.Equals(node.InnerText, "False", StringComparison.OrdinalIgnoreCase);
			}
			set {
				XmlNode node = _Element.SelectSingleNode("*[local-name()='Private']");
				if (node == null) {
					node = _Element.OwnerDocument.CreateElement("Private", _Element.NamespaceURI);
					_Element.AppendChild(node);
				}
				node.InnerText = value ? "True" : "False";
				_References.ProjectFile.Save();
			}
		}
		public VSLangProj.References Collection { get { return _References; } }
		public Project ContainingProject { get { return _References.ProjectFile; } }
		public DTE DTE { get { return _References.DTE; } }
		public void Remove() {
			_References.ProjectFile.Exclude(_Element);
		}
	}
}
