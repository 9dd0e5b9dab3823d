// Stand-in of the host's solution model (EnvDTE.Solution, Projects, Project, ProjectItems, ProjectItem): the
// projects a .sln file lists, or else the project files in the folder, and the files each project includes.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Text.RegularExpressions;
using System.Xml;
using EnvDTE;

namespace VisualStudio.Automation {
	public sealed partial class SolutionFolder : Solution, Projects {
		static readonly Regex SlnProject = new Regex("^Project\\(\"[^\"]*\"\\)\\s*=\\s*\"[^\"]*\",\\s*\"([^\"]+)\"", RegexOptions.Multiline);
		readonly Dte _DTE;
		readonly List<ProjectFile> _Projects = new List<ProjectFile>();
		string _FullName = string.Empty;
		bool _IsOpen;

		public SolutionFolder(Dte dte) {
			_DTE = dte;
		}
		public DTE DTE { get { return _DTE; } }
		public DTE Parent { get { return _DTE; } }
		public bool IsOpen { get { return _IsOpen; } }
		public string FullName { get { return _FullName; } }
		public string FileName { get { return _FullName; } }
		public int Count { get { return _Projects.Count; } }
		public Projects Projects { get { return this; } }
		public string Kind { get { return "{96410B9F-3542-4A14-877F-BC7227B51D3B}"; } }
		internal string Folder { get { return Path.GetDirectoryName(_FullName); } }

		/// <summary>
		/// Opens a .sln file, or a folder: the folder's .sln file if it has one, else the project files under it.
		/// </summary>
		public void Open(string FileName) {
			if (_IsOpen)
				Close(false);
			string path = Path.GetFullPath(FileName);
			List<string> projectFiles = new List<string>();
			if (Directory.Exists(path)) {
				string[] solutions = Directory.GetFiles(path, "*.sln");
				if (solutions.Length > 0)
					path = solutions[0];
				else {
					_FullName = Path.Combine(path, Path.GetFileName(path.TrimEnd(Path.DirectorySeparatorChar)) + ".sln");
					foreach (string pattern in new string[] { "*.csproj", "*.vbproj" })
						projectFiles.AddRange(Directory.GetFiles(path, pattern, SearchOption.AllDirectories));
					projectFiles.Sort(StringComparer.Ordinal);
				}
			}
			if (File.Exists(path)) {
				_FullName = path;
				foreach (Match match in SlnProject.Matches(File.ReadAllText(path))) {
					string projectPath = Path.Combine(Path.GetDirectoryName(path), match.Groups[1].Value.Replace('\\', Path.DirectorySeparatorChar));
					if (File.Exists(projectPath))
						projectFiles.Add(projectPath);
				}
			}
			foreach (string projectFile in projectFiles)
				_Projects.Add(new ProjectFile(this, projectFile));
			_IsOpen = true;
			_DTE.HostEvents.Solution.OnOpened();
		}
		/// <summary>
		/// The SaveFirst argument is ignored and nothing is saved, whereas EnvDTE's Solution.Close
		/// saves the solution first when SaveFirst is true.
		/// </summary>
		public void Close(bool SaveFirst) {
			if (!_IsOpen || !_DTE.HostEvents.Solution.OnQueryClose())
				return;
			_DTE.HostEvents.Solution.OnBeforeClosing();
			_Projects.Clear();
			_FullName = string.Empty;
			_IsOpen = false;
			_DTE.HostEvents.Solution.OnAfterClosing();
		}
		/// <summary>Adds a project file to the open solution, as a new project's wizard does.</summary>
		public Project AddFromFile(string FileName, bool Exclusive) {
			// The Exclusive argument is ignored, so the project always joins the open solution; in
			// EnvDTE, true closes the current solution and puts the project in a new one.
			ProjectFile project = new ProjectFile(this, Path.GetFullPath(FileName));
			_Projects.Add(project);
			return project;
		}
		/// <summary>The folder of the host's templates of a language's project items (C# or Visual Basic, the languages it has).</summary>
		public string ProjectItemsTemplatePath(string ProjectKind) {
			return TemplateFolder(ProjectKind, "ProjectItems");
		}
		public string get_TemplatePath(string ProjectType) {
			return TemplateFolder(ProjectType, "Projects");
		}
		static string TemplateFolder(string projectKind, string templates) {
			string language;
			switch (projectKind.ToUpperInvariant()) {
				case "{FAE04EC0-301F-11D3-BF4B-00C04F79EFBC}": language = "CSharp"; break;
				case "{F184B08F-C81C-45F6-A57F-5ABD9991F28F}": language = "VB"; break;
				default: throw new ArgumentException("No such language", "projectKind");
			}
			return Path.Combine(Path.GetDirectoryName(typeof(SolutionFolder).Assembly.Location), language + templates) + Path.DirectorySeparatorChar;
		}
		public Project Item(object index) {
			if (index is int)
				return _Projects[(int)index - 1];
			foreach (ProjectFile project in _Projects)
				if (project.Name == (string)index || project.UniqueName == (string)index)
					return project;
			throw new ArgumentException("No such project", "index");
		}
		public IEnumerator GetEnumerator() {
			return _Projects.GetEnumerator();
		}
		public ProjectItem FindProjectItem(string FileName) {
			string path = Path.GetFullPath(FileName);
			foreach (ProjectFile project in _Projects)
				foreach (ProjectFileItem item in project.ProjectItems)
					if (string.Equals(item.FullPath, path, StringComparison.OrdinalIgnoreCase))
						return item;
			return null;
		}
	}

	public sealed partial class ProjectFile : Project, ProjectItems {
		readonly SolutionFolder _Solution;
		readonly string _FullName;
		readonly List<ProjectFileItem> _Items = new List<ProjectFileItem>();
		readonly XmlDocument _Document = new XmlDocument();

		/// <summary>
		/// The items are the files the project file includes by name (Compile, Content, None, ...), or, for a
		/// project that names none, the source files in its folder outside bin and obj.
		/// </summary>
		public ProjectFile(SolutionFolder solution, string fullName) {
			_Solution = solution;
			_FullName = fullName;
			string folder = Path.GetDirectoryName(fullName);
			XmlDocument document = _Document;
			document.Load(fullName);
			List<string> files = new List<string>();
			foreach (XmlElement item in document.SelectNodes("//*[local-name()='ItemGroup']/*[@Include]")) {
				if (item.LocalName == "Reference" || item.LocalName == "ProjectReference" || item.LocalName == "PackageReference")
					continue;
				string path = Path.Combine(folder, item.GetAttribute("Include").Replace('\\', Path.DirectorySeparatorChar));
				if (File.Exists(path))
					files.Add(Path.GetFullPath(path));
			}
			if (files.Count == 0)
				foreach (string file in Directory.GetFiles(folder, Path.GetExtension(fullName) == ".vbproj" ? "*.vb" : "*.cs", SearchOption.AllDirectories)) {
					string relative = file.Substring(folder.Length + 1);
					if (!relative.StartsWith("bin" + Path.DirectorySeparatorChar) && !relative.StartsWith("obj" + Path.DirectorySeparatorChar))
						files.Add(file);
				}
			files.Sort(StringComparer.Ordinal);
			// Every file becomes a top-level item of the project, with no folder items between
			// them, unlike EnvDTE, where files in subfolders sit under folder items that have
			// their own ProjectItems.
			foreach (string file in files)
				_Items.Add(new ProjectFileItem(this, file));
		}
		/// <summary>
		/// Setting Name throws in this stub, whereas EnvDTE's Project.Name can be set to rename the
		/// project.
		/// </summary>
		public string Name { get { return Path.GetFileNameWithoutExtension(_FullName); } set { throw new NotSupportedException(); } }
		public string FullName { get { return _FullName; } }
		public string FileName { get { return _FullName; } }
		public string UniqueName {
			get { return _FullName.Substring(_Solution.Folder.Length).TrimStart(Path.DirectorySeparatorChar); }
		}
		/// <summary>
		/// The project kind GUID of C# or Visual Basic projects.
		/// </summary>
		public string Kind {
			get { return Path.GetExtension(_FullName) == ".vbproj" ? "{F184B08F-C81C-45F6-A57F-5ABD9991F28F}" : "{FAE04EC0-301F-11D3-BF4B-00C04F79EFBC}"; }
		}
		public DTE DTE { get { return _Solution.DTE; } }
		public Projects Collection { get { return _Solution; } }
		public ProjectItems ProjectItems { get { return this; } }
		public Project ContainingProject { get { return this; } }
		public object Parent { get { return this; } }
		public int Count { get { return _Items.Count; } }
		public ProjectItem Item(object index) {
			if (index is int)
				return _Items[(int)index - 1];
			foreach (ProjectFileItem item in _Items)
				if (item.Name == (string)index)
					return item;
			throw new ArgumentException("No such item", "index");
		}
		public IEnumerator GetEnumerator() {
			return _Items.GetEnumerator();
		}
	}

	public sealed partial class ProjectFileItem : ProjectItem, ProjectItems {
		readonly ProjectFile _Project;
		string _FullPath;

		public ProjectFileItem(ProjectFile project, string fullPath) {
			_Project = project;
			_FullPath = fullPath;
		}
		internal string FullPath { get { return _FullPath; } }
		public string Name { get { return Path.GetFileName(_FullPath.TrimEnd(Path.DirectorySeparatorChar)); } set { Rename(value); } }
		public short FileCount { get { return 1; } }
		public string get_FileNames(short index) {
			return _FullPath;
		}
		/// <summary>
		/// The kind GUID of a physical file or folder.
		/// </summary>
		public string Kind { get { return IsFolder ? EnvDTE.Constants.vsProjectItemKindPhysicalFolder : "{6BB5F8EE-4483-11D3-8BCF-00C04F8EC28C}"; } }
		public DTE DTE { get { return _Project.DTE; } }
		public Project ContainingProject { get { return _Project; } }
		public ProjectItems Collection { get { return _Project; } }
		public ProjectItems ProjectItems { get { return this; } }
		public object Parent { get { return this; } }
		public Document Document { get { return ((Dte)DTE).DocumentList.Find(_FullPath); } }
		/// <summary>
		/// The ViewKind argument is ignored, so any open document counts; EnvDTE's IsOpen answers
		/// for the view kind it is given.
		/// </summary>
		public bool get_IsOpen(string ViewKind) {
			return Document != null;
		}
		public Window Open(string ViewKind) {
			return ((OpenDocument)((Dte)DTE).DocumentList.Open(_FullPath, ViewKind, false)).ActiveWindow;
		}
		public int Count { get { return _Items.Count; } }
		public ProjectItem Item(object index) {
			if (index is int)
				return _Items[(int)index - 1];
			foreach (ProjectFileItem item in _Items)
				if (item.Name == (string)index)
					return item;
			throw new ArgumentException("No such item", "index");
		}
		public IEnumerator GetEnumerator() {
			return _Items.GetEnumerator();
		}
	}
}
