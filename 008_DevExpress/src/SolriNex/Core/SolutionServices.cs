/*
 * Wraps the EnvDTE solution model so callers can find, add, rename, remove and exclude projects,
 * files, folders and references by name or path. Lookups start from Active.Projects and walk the
 * tree depth-first, through each project's ProjectItems and each item's SubProject, returning the
 * first match. The public add, remove, rename and exclude methods resolve the project with
 * FindEnvDTEProject and log failures rather than rethrow them. The service registers itself with
 * ParserServices when initialized and unregisters when finalized.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Diagnostics.Core;
using System.IO;
using EnvDTE;
using EnvDTE80;
using VSLangProj;
using System.ComponentModel;

namespace DevExpress.SolriNex.Core
{
	public sealed class SolutionServices : Service, ISolutionService
	{
		internal SolutionServices() { }
		protected internal override void InitializeService(InitializeCause cause)
		{
			base.InitializeService(cause);
			ParserServices.RegisterSolutionService(this);
		}
		protected internal override void FinalizeService(FinalizeCause cause)
		{
			base.FinalizeService(cause);
			ParserServices.UnregisterSolutionService();
		}
        protected internal override string Name
        {
            get { return "Solution"; }
        }

        /// <summary>
        /// Shared body of AddFileToProject and the fallbacks of AddDirectoryToProject. It rejects
        /// an empty project or item name with a logged error, warns when no project matches, then
        /// calls AddFromFile or AddFromDirectory according to itemType. EnvDTE exceptions are
        /// logged and swallowed, so the caller gets no failure signal.
        /// </summary>
        private void AddItemToProject(string projectName, string name, AddItemType itemType)
		{
			string itemTypeDescription = itemType == AddItemType.File ? "file" : "directory";
			string parameterName       = itemType == AddItemType.File ? "filePath" : "directoryName";

			if (StrUtil.IsNullOrEmpty(projectName))
			{
				Log.SendErrorWithStackTrace(string.Format("Cannot add {0} to project because {1} is null or empty.", itemTypeDescription, parameterName));
				return;
			}

			if (StrUtil.IsNullOrEmpty(name))
			{
				Log.SendErrorWithStackTrace(string.Format("Cannot add {0} to project because {1} is null or empty.", itemTypeDescription, parameterName));
				return;
			}

            EnvDTE.Project project = FindEnvDTEProject(projectName);
            if (project == null)
            {
                Log.SendWarningWithStackTrace("No project was found with the name, '{0}'", projectName);
                return;
            }

            try
			{
				if (itemType == AddItemType.File)
				{
					project.ProjectItems.AddFromFile(name);
				}
				else if (itemType == AddItemType.Directory)
				{
                    project.ProjectItems.AddFromDirectory(name);	
				}
			}
			catch (Exception ex)
			{
				// The item kind fills {2}, giving for example "Exception raised while adding file,
				// 'a.cs', to the 'Lib' project."
				Log.SendException(string.Format("Exception raised while adding {2}, '{0}', to the '{1}' project.", name, projectName, itemTypeDescription), ex);
			}
		}

		/// <summary>
		/// True when the item's file name equals path exactly, with no case or separator
		/// normalization. Physical files are read at index 0 and other items at index 1. A read
		/// that throws leaves an empty string, so such an item never matches a non-empty path.
		/// </summary>
		private bool IsValidProjectItemPath(ProjectItem projItem, string path)
		{
			if (projItem == null) return false;

			string filePath = String.Empty;

			try
			{
				short searchIndex = 1;
				if (projItem.IsPhysicalFile())
					searchIndex = 0;

				filePath = projItem.get_FileNames(searchIndex);
			}
			catch
			{
				filePath = String.Empty;
			}
			return filePath == path;
		}

		/// <summary>
		/// Matches a SubProject's Name or FullName, but only when it passes IsValidProject. A
		/// SubProject that fails the check still has its items searched, so projects nested under
		/// it are found. An exception on one item is logged and the scan moves on.
		/// </summary>
		private EnvDTE.Project FindEnvDTEProject(ProjectItems projectItems, string name)
		{
			if (projectItems == null || name == null) return null;

			foreach (ProjectItem projItem in projectItems)
			{
				if (projItem == null)
					continue;
				try
				{
					if (projItem.SubProject == null)
						continue;
					if (EnvDTEUtils.IsValidProject(projItem.SubProject))
					{
						if ((projItem.SubProject.Name == name) ||
							(projItem.SubProject.FullName == name))
							return projItem.SubProject;
					}

					EnvDTE.Project tempProject
						= FindEnvDTEProject(projItem.SubProject.ProjectItems, name);
					if (tempProject != null) return tempProject;
				}
				catch (Exception ex)
				{
					Log.SendException(ex);
					continue;
				}
			}
			return null;
		}

		/// <summary>
		/// No catch here; exceptions reach FindEnvDTEProject(string), which logs them and returns
		/// null.
		/// </summary>
		private EnvDTE.Project FindEnvDTEProject(Projects projects, string name)
		{
			if (projects == null || name == null) return null;

			foreach (EnvDTE.Project project in projects)
			{
				if (project == null)
					continue;
				if (EnvDTEUtils.IsValidProject(project))
				{
					if ((project.Name == name) ||
						(project.FullName == name))
						return project;
				}

				EnvDTE.Project tempProject
					= FindEnvDTEProject(project.ProjectItems, name);
				if (tempProject != null) return tempProject;
			}
			return null;
		}

		/// <summary>
		/// Gives the language argument for Solution2.GetProjectTemplate: fixed identifiers for C#
		/// and Visual Basic, otherwise the Language.Active value.
		/// </summary>
		private string GetCurrentLanguageId()
		{
			if (SolriNex.Language.IsCSharp)
				return "CSharp";
			if (SolriNex.Language.IsBasic)
				return "VisualBasic";
			return SolriNex.Language.Active;
		}

		/// <summary>
		/// Scans items with EnvDTE's 1-based indexes and compares each file name, 1 to FileCount,
		/// with filePath exactly. The first match at this level is acted on and ends the call;
		/// otherwise the search recurses into the item's children. A match inside a recursive call
		/// does not stop this loop, so later siblings are still scanned.
		/// </summary>
		internal void RemoveProjectItemWithName(ProjectItems projectItems, string filePath, ProjectItemOperation operation)
		{
			if (projectItems == null || filePath == null) return;

			for (int index = 1; index <= projectItems.Count; index++)
			{
				ProjectItem tempProjItem = projectItems.Item(index);

				short count = tempProjItem.FileCount;
				bool found = false;
				for (short i = 1; i <= count; i++)
				{
					if (tempProjItem.get_FileNames(i) == filePath)
					{
						// Delete removes the item from the project and from storage, while Remove
						// only takes it out of the project.
						if (operation == ProjectItemOperation.Delete)
							tempProjItem.Delete();
						else if (operation == ProjectItemOperation.Exclude)
							tempProjItem.Remove();
						found = true;
						break;
					}
				}
				if (found)
					return;
				RemoveProjectItemWithName(tempProjItem.ProjectItems, filePath, operation);
			}
		}

		internal void RemoveProjectItemWithName(ProjectItems projectItems, string filePath)
		{
			RemoveProjectItemWithName(projectItems, filePath, ProjectItemOperation.Delete);
		}

		public void AddFileToProject(string projectName, string filePath)
		{
			AddItemToProject(projectName, filePath, AddItemType.File);
		}

		/// <summary>
		/// Adds a folder by its last path segment. For "C:\Proj\Sub" the segment "Sub" differs from
		/// the input, so the project-item route below runs. A path ending in a separator gives an
		/// empty segment, and a bare name gives the input itself; both fall back to
		/// AddFromDirectory.
		/// </summary>
		public void AddDirectoryToProject(string projectName, string directoryName)
		{
			string desirableFolderName = Path.GetFileName(directoryName);
			if(string.IsNullOrEmpty(desirableFolderName) || desirableFolderName == directoryName)
			{
				AddItemToProject(projectName, directoryName, AddItemType.Directory);
				return;
			}

			// An unknown project ends the call silently, with no warning logged.
			Project project = SolriNex.Solution.FindEnvDTEProject(projectName);
			if(project == null)
				return;

			// Path matching is exact, so the folder path gets a trailing separator first; a folder
			// already in the project is left as is.
			ProjectItem projectItem = SolriNex.Solution.FindProjectItemByPath(project, directoryName.AddDirSeparatorIfNeed());
			if(projectItem == null)
			{
				// When the parent folder is not found as a project item (the project root or a
				// folder not yet in the project), the whole path goes through AddFromDirectory.
				string parentPath = Path.GetDirectoryName(directoryName).AddDirSeparatorIfNeed();
				ProjectItem parentItem = SolriNex.Solution.FindProjectItemByPath(project, parentPath);
				if(parentItem == null)
				{
					AddItemToProject(projectName, directoryName, AddItemType.Directory);
					return;
				}
				// Creates the folder under the found parent as a physical folder, named by the
				// last segment alone.
				parentItem.ProjectItems.AddFolder(desirableFolderName, EnvDTE.Constants.vsProjectItemKindPhysicalFolder);
			}
		}

		/// <summary>
		/// True only when the project exists and has an item whose path equals directoryName plus a
		/// trailing separator.
		/// </summary>
		public bool ProjectDirectoryIsExist(string projectName, string directoryName)
		{
			Project project = SolriNex.Solution.FindEnvDTEProject(projectName);
			if(project == null)
				return false;
			ProjectItem projectItem = SolriNex.Solution.FindProjectItemByPath(project, directoryName.AddDirSeparatorIfNeed());
			return projectItem != null;		
		}

		/// <summary>
		/// Creates a project from a named template in the active language, in a folder beside the
		/// solution file: for C:\Work\App.sln and "Lib" that is C:\Work\Lib. The solution must
		/// implement Solution2 or the cast throws. Returns null when no template is found.
		/// </summary>
		public EnvDTE.Project AddProject(string templateName, string projectName)
		{
			Solution solution = SolriNex.Solution.Active;
			EnvDTE80.Solution2 solution2 = (EnvDTE80.Solution2)solution;
			string language = GetCurrentLanguageId();
			string projectFileSpecName = solution2.GetProjectTemplate(templateName, language);
			if (String.IsNullOrEmpty(projectFileSpecName))
				return null;

			string destinationFolderFullPath = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(solution.FullName), projectName);
			// If AddFromTemplate returns null, the project is looked up by name; null comes back
			// only if that also fails.
			EnvDTE.Project newProject = solution.AddFromTemplate(projectFileSpecName, destinationFolderFullPath, projectName, false);
			if (newProject == null)
				newProject = FindEnvDTEProject(projectName);
			if (newProject == null)
				return null;
			return newProject;
		}

		/// <summary>
		/// Searches the same tree as the name lookup but matches the hash code of project.Object;
		/// any exception is logged and gives null.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public EnvDTE.Project FindEnvDTEProjectByHashCode(int code)
		{
			try
			{
				Projects projects = Active.Projects;
				if (projects == null)
					return null;
				return FindEnvDTEProjectByHashCode(projects, code);
			}
			catch (Exception ex)
			{
				Log.SendException("Exception raised while searching for an EnvDTE.Project by HashCode", ex);
			}
			return null;
		}

		private EnvDTE.Project FindEnvDTEProjectByHashCode(Projects projects, int code)
		{
			if (projects == null)
				return null;

			foreach (EnvDTE.Project project in projects)
			{
				if (project == null)
					continue;
				// A hash match counts only for a non-null, valid Object; other projects still have
				// their items searched.
				if (project.Object != null && project.Object.GetHashCode() == code && EnvDTEUtils.IsValidProject(project))
					return project;

				EnvDTE.Project tempProject = FindEnvDTEProjectByHashCode(project.ProjectItems, code);
				if (tempProject != null)
					return tempProject;
			}
			return null;
		}

		private EnvDTE.Project FindEnvDTEProjectByHashCode(ProjectItems projectItems, int code)
		{
			if (projectItems == null)
				return null;

			foreach (ProjectItem projItem in projectItems)
			{
				if (projItem == null)
					continue;
				try
				{
					if (projItem.SubProject == null)
						continue;
					if (projItem.SubProject.Object != null && projItem.SubProject.Object.GetHashCode() == code && EnvDTEUtils.IsValidProject(projItem.SubProject))
						return projItem.SubProject;

					EnvDTE.Project tempProject = FindEnvDTEProjectByHashCode(projItem.SubProject.ProjectItems, code);
					if (tempProject != null)
						return tempProject;
				}
				catch (Exception ex)
				{
					Log.SendException(ex);
					continue;
				}
			}
			return null;
		}

		/// <summary>
		/// Entry point of the name search, used by every mutating method here; gives null when
		/// nothing matches or anything throws.
		/// </summary>
		public EnvDTE.Project FindEnvDTEProject(string name)
		{
			try
			{
				Projects projects = Active.Projects;
				if (projects == null)
					return null;
				return FindEnvDTEProject(projects, name);
			}
			catch (Exception ex)
			{
				Log.SendException(string.Format("Exception raised while searching for an EnvDTE.Project with the name, '{0}'", name), ex);
			}
			return null;
		}

		/// <summary>
		/// Empty collections and a null or empty path give null. The recursive result is checked
		/// again with IsValidProjectItemPath, which returns false for null, so that check also
		/// serves as the null test.
		/// </summary>
		public ProjectItem FindProjectItemByPath(ProjectItems projectItems, string path)
		{
			if (projectItems == null || projectItems.Count == 0 || path == null || path == String.Empty)
				return null;

			foreach (ProjectItem projItem in projectItems)
			{
				if (IsValidProjectItemPath(projItem, path))
					return projItem;

				ProjectItem tempProjectItem = FindProjectItemByPath(projItem.ProjectItems, path);
				if (IsValidProjectItemPath(tempProjectItem, path))
					return tempProjectItem;
			}
			return null;
		}

		public ProjectItem FindProjectItemByPath(EnvDTE.Project project, string path)
		{
			if (project == null || path == null || path == String.Empty)
				return null;

			return FindProjectItemByPath(project.ProjectItems, path);
		}

		/// <summary>
		/// Same depth-first walk, matching ProjectItem.Name exactly with 1-based indexes.
		/// </summary>
		public ProjectItem FindProjectItemByName(ProjectItems projectItems, string name)
		{
			if (projectItems == null || projectItems.Count == 0 || name == null || name == String.Empty)
				return null;

			int projItemCount = projectItems.Count;
			for (int i = 1; i <= projItemCount; i++)
			{
				ProjectItem projItem = projectItems.Item(i);
				if (projItem.Name == name)
					return projItem;

				ProjectItem tempProjItem = FindProjectItemByName(projItem.ProjectItems, name);
				if (tempProjItem != null)
					return tempProjItem;
			}
			return null;
		}

		public ProjectItem FindProjectItemByName(EnvDTE.Project project, string name)
		{
			if (project == null || name == null || name == string.Empty) return null;

			return FindProjectItemByName(project.ProjectItems, name);
		}

		/// <summary>
		/// Deletes the first item whose file name equals filePath, through the Delete overload.
		/// </summary>
		public void RemoveFileFromProject(string projectName, string filePath)
		{
			if (StrUtil.IsNullOrEmpty(projectName))
			{
				Log.SendErrorWithStackTrace("Cannot remove file from the project because projectName is null or empty.");
				return;
			}

			if (StrUtil.IsNullOrEmpty(filePath))
			{
				Log.SendErrorWithStackTrace("Cannot remove file from the project because filePath is null or empty.");
				return;
			}

            EnvDTE.Project project = FindEnvDTEProject(projectName);
            if (project == null)
            {
                Log.SendWarningWithStackTrace("No project was found with the name, '{0}'", projectName);
                return;
            }

            try
			{
                ProjectItems projItems = project.ProjectItems;
                RemoveProjectItemWithName(projItems, filePath);
				
			}
			catch (Exception ex)
			{
				Log.SendException(string.Format("Exception raised while removing the file, '{0}', to the '{1}' project.", filePath, projectName), ex);
			}
		}

		/// <summary>
		/// Renames the item found by exact path by assigning Name; a missing item is logged and
		/// nothing changes.
		/// </summary>
		public void RenameFileInProject(string projectName, string filePath, string newName)
		{
			if (StrUtil.IsNullOrEmpty(projectName))
			{
				Log.SendErrorWithStackTrace("Cannot rename file in the project because projectName is null or empty.");
				return;
			}

			if (StrUtil.IsNullOrEmpty(filePath))
			{
				Log.SendErrorWithStackTrace("Cannot rename file in the project because filePath is null or empty.");
				return;
			}

			if (StrUtil.IsNullOrEmpty(newName))
			{
				Log.SendErrorWithStackTrace("Cannot rename file in the project because newName is null or empty.");
				return;
			}

            EnvDTE.Project project = FindEnvDTEProject(projectName);
            if (project == null)
            {
                Log.SendWarningWithStackTrace("No project was found with the name, '{0}'", projectName);
                return;
            }

            try
			{
				ProjectItem projItem = FindProjectItemByPath(project, filePath);
				if (projItem != null)
				{
					projItem.Name = newName;
				}
				else
				{
					Log.SendErrorWithStackTrace(string.Format("Could not find a project item with a file path, '{0}', in the '{1}' project.", filePath, projectName));
				}
			}
			catch (Exception ex)
			{
				Log.SendException(string.Format("Exception raised while renaming file, '{0}', in the '{1}' project.", filePath, projectName), ex);
			}
		}

		/// <summary>
		/// Like RemoveFileFromProject, but the matched item is removed from the project rather than
		/// deleted.
		/// </summary>
		public void ExcludeFileFromProject(string projectName, string filePath)
		{
			if (StrUtil.IsNullOrEmpty(projectName))
			{
				Log.SendErrorWithStackTrace("Cannot remove file from the project because projectName is null or empty.");
				return;
			}

			if (StrUtil.IsNullOrEmpty(filePath))
			{
				Log.SendErrorWithStackTrace("Cannot remove file from the project because filePath is null or empty.");
				return;
			}

            EnvDTE.Project project = FindEnvDTEProject(projectName);
            if (project == null)
            {
                Log.SendWarningWithStackTrace("No project was found with the name, '{0}'", projectName);
                return;
            }

            try
			{
                ProjectItems projItems = project.ProjectItems;
                RemoveProjectItemWithName(projItems, filePath, ProjectItemOperation.Exclude);
			}
			catch (Exception ex)
			{
				Log.SendException(string.Format("Exception raised while removing the file, '{0}', to the '{1}' project.", filePath, projectName), ex);
			}
		}

		/// <summary>
		/// Has no null checks, so a null project or collection throws. The first item in
		/// depth-first order whose name ends with path wins. EndsWith ignores segment boundaries,
		/// so "File.cs" matches both C:\P\File.cs and C:\P\MyFile.cs.
		/// </summary>
		public ProjectItem FindProjectItemByPathEnding(EnvDTE.Project envDTEProject, string path)
		{
			ProjectItems projectItems = envDTEProject.ProjectItems;
			return FindProjectItemByPathEnding(projectItems, path);
		}

		public ProjectItem FindProjectItemByPathEnding(ProjectItems projectItems, string path)
		{
			foreach (ProjectItem projItem in projectItems)
			{
				short searchIndex = 1;
				if (projItem.IsPhysicalFile())
					searchIndex = 0;

				string prefix = projItem.get_FileNames(searchIndex);

				if (!string.IsNullOrEmpty(prefix))
					if (prefix.EndsWith(path))
						return projItem;

				ProjectItem tempProjectItem = FindProjectItemByPathEnding(projItem.ProjectItems, path);
				if (tempProjectItem != null)
					return tempProjectItem;
			}
			return null;
		}

		/// <summary>
		/// Needs two non-empty names, a target exposing VSLangProj.VSProject and an existing
		/// referenced project; otherwise it returns null. An existing reference found by name is
		/// reused unchanged, while a new one gets CopyLocal false. A failed add is logged and gives
		/// null.
		/// </summary>
		public Reference AddProjectReference(string targetProjectName, string referenceProjectName)
		{
			if(string.IsNullOrEmpty(targetProjectName) || string.IsNullOrEmpty(referenceProjectName))
				return null;

			EnvDTE.Project targetProject = FindEnvDTEProject(targetProjectName);
			if(targetProject == null)
				return null;
			VSLangProj.VSProject vsTargetProject = targetProject.Object as VSLangProj.VSProject;
			if(vsTargetProject == null)
				return null;

			EnvDTE.Project referenceProject = FindEnvDTEProject(referenceProjectName);
			if(referenceProject == null)
				return null;

			VSLangProj.Reference reference = vsTargetProject.References.Find(referenceProjectName);
			if(reference == null)
			{
				try
				{
					reference = vsTargetProject.References.AddProject(referenceProject);
				}
				catch
				{
					Log.SendErrorWithStackTrace(string.Format("Could not add a {0} project reference to the {1} project.", referenceProjectName, targetProjectName));
				}
				if (reference != null)
					reference.CopyLocal = false;
			}

			if(reference == null)
				return null;

			return new VSReference(new VSProject(targetProject), reference);
		}

		/// <summary>
		/// Read on each access; every lookup above starts here.
		/// </summary>
		public Solution Active
		{
			get { return SolriNex.ApplicationObject.Solution; }
		}

		public System.Collections.Generic.IEnumerable<Project> AllProjects
		{
			get { return SolriNex.Project.GetAllProjects(); }
		}

		internal enum AddItemType
		{
			File,
			Directory
		}

		/// <summary>
		/// Chooses Delete or Remove in RemoveProjectItemWithName.
		/// </summary>
		internal enum ProjectItemOperation
		{
			Delete,
			Exclude
		}

		[Obsolete("Obsoleted. Use FindProjectItemByPath instead.")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public ProjectItem FindProjectItem(ProjectItems projectItems, string path)
		{
			return FindProjectItemByPath(projectItems, path);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("Obsoleted. Use FindProjectItemByPath instead.")]
		public ProjectItem FindProjectItem(EnvDTE.Project project, string path)
		{
			return FindProjectItemByPath(project, path);
		}
    
	}
}
