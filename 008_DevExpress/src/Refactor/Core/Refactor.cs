/*
 * Creates undoable renames of project folders and files, each unit holding the project name, the
 * current path and the new name. Execute splits the stored path into its parent directory and last
 * segment, joins the parent with the new name, and passes that path with the old name to the
 * solution's RenameFileInProject. ReverseUnit runs the same split but swaps the names, returning a
 * unit whose path is the renamed one and whose new name is the old one, so executing it renames
 * back. The folder unit strips trailing separators on construction and re-adds one before the
 * call.
 */
using System;
using System.IO;

using DevExpress.SolriNex.Core;

namespace DevExpress.Refactor.Core {
	/// <summary>
	/// For a folder unit built from "Src\Old\" with new name "New", the path is kept as "Src\Old",
	/// so Execute calls RenameFileInProject(project, "Src\New\", "Old").
	/// </summary>
	public class RenamedFolderInProjectUndoUnit : DevExpress.SolriNex.Interop.OLE.Helpers.UndoUnit {
		private string _ProjectName;
		private string _FolderPath;
		private string _NewName;
		public RenamedFolderInProjectUndoUnit(string projectName, string folderPath, string newName) {
			_ProjectName = projectName;
			// Trimming is required because with a trailing separator GetFileName returns an empty
			// string and GetDirectoryName returns the folder itself, so the old name would be
			// lost.
			_FolderPath = folderPath.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar);
			_NewName = newName;
		}
		protected override void Execute() {
			string oldName = Path.GetFileName(_FolderPath);
			string directory = Path.GetDirectoryName(_FolderPath);
			string newFolderPath = Path.Combine(directory, _NewName);
			if(!newFolderPath.EndsWith(Path.DirectorySeparatorChar.ToString())) {
				newFolderPath += Path.DirectorySeparatorChar;
			}
			DevExpress.SolriNex.Core.SolriNex.Solution.RenameFileInProject(_ProjectName, newFolderPath, oldName);
		}
		/// <summary>
		/// The reverse path gets a trailing separator here, but the constructor trims it again, so
		/// the reverse unit for "Src\Old" renamed to "New" stores "Src\New" and the new name "Old".
		/// </summary>
		protected override DevExpress.SolriNex.Interop.OLE.Helpers.UndoUnit ReverseUnit() {
			string oldName = Path.GetFileName(_FolderPath);
			string directory = Path.GetDirectoryName(_FolderPath);
			string newFolderPath = Path.Combine(directory, _NewName);
			if(!newFolderPath.EndsWith(Path.DirectorySeparatorChar.ToString())) {
				newFolderPath += Path.DirectorySeparatorChar;
			}
			return new RenamedFolderInProjectUndoUnit(_ProjectName, newFolderPath, oldName);
		}
		protected override string Description {
			get {
				// Reads as "Renamed Old to New in P project" for project P.
				return string.Format("Renamed {0} to {1} in {2} project", Path.GetFileName(_FolderPath), _NewName, _ProjectName);
			}
		}
	}
	/// <summary>
	/// Works like the folder unit but does no separator trimming or appending. For "Src\a.cs"
	/// renamed to "b.cs", Execute calls RenameFileInProject(project, "Src\b.cs", "a.cs"), and the
	/// reverse unit holds "Src\b.cs" with new name "a.cs".
	/// </summary>
	public class RenamedFileInProjectUndoUnit : DevExpress.SolriNex.Interop.OLE.Helpers.UndoUnit {
		private string _ProjectName;
		private string _FilePath;
		private string _NewName;
		public RenamedFileInProjectUndoUnit(string projectName, string filePath, string newName) {
			_ProjectName = projectName;
			_FilePath = filePath;
			_NewName = newName;
		}
		protected override void Execute() {
			string path = Path.GetDirectoryName(_FilePath);
			string oldName = Path.GetFileName(_FilePath);
			string newFolderPath = Path.Combine(path, _NewName);
			DevExpress.SolriNex.Core.SolriNex.Solution.RenameFileInProject(_ProjectName, newFolderPath, oldName);
		}
		protected override DevExpress.SolriNex.Interop.OLE.Helpers.UndoUnit ReverseUnit() {
			string path = Path.GetDirectoryName(_FilePath);
			string oldName = Path.GetFileName(_FilePath);
			string newFolderPath = Path.Combine(path, _NewName);
			return new RenamedFileInProjectUndoUnit(_ProjectName, newFolderPath, oldName);
		}
		protected override string Description {
			get {
				return string.Format("Renamed {0} to {1} in {2} project", Path.GetFileName(_FilePath), _NewName, _ProjectName);
			}
		}
	}
}
