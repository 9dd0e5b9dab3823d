/*
 * Defines undo units for project and file-system changes: a folder added to or removed from a
 * project, a directory created or deleted on disk, and a project reference added or removed. Each
 * unit's Execute reverts the change its name describes. ReverseUnit returns the opposite unit for
 * the same arguments, so the pair serves both undo and redo; for example, AddedProjectDirUndoUnit
 * reverses to a RemovedProjectDirUndoUnit for the same project and folder. Projects are looked up
 * by name through the SolriNex solution service, and when the project cannot be found the
 * project-based units do nothing.
 */
using DevExpress.SolriNex.Interop.OLE.Helpers;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;
using System.IO;
using System.Threading;
using DevExpress.SolriNex.Core;
using System.Collections.Generic;

namespace DevExpress.Refactor.Core
{
    /// <summary>
    /// Reverts the removal of a folder from a project by adding the directory back to that project.
    /// </summary>
    public class RemovedProjectDirUndoUnit : UndoUnit
    {
        private string _ProjectName;
        private string _DirPath;
        private bool _UsePost;

        protected string ProjectName
        {
            get { return _ProjectName; }
        }

        protected string DirPath
        {
            get { return _DirPath; }
        }

        /// <summary>
        /// When true and the calling thread has a SynchronizationContext, Execute queues the work
        /// with Post instead of running it at once; without a context it runs synchronously
        /// whatever this flag says.
        /// </summary>
        public bool UsePost
        {
            get { return _UsePost; }
            set { _UsePost = value; }
        }

		public RemovedProjectDirUndoUnit(string projectName, string dirPath)
		{
			_ProjectName = projectName;
            _DirPath = dirPath;
		}

        private string AddDirSeparatorIfNeed(string path)
        {
            string separator = new string(Path.DirectorySeparatorChar, 1);
            if (path.EndsWith(separator))
            {
                return path;
            }
            else
            {
                return path + separator;
            }
        }

        private void IncludeDirToProject(string projectName, string dirPath)
        {
            DevExpress.SolriNex.Core.SolriNex.Solution.AddDirectoryToProject(projectName, dirPath);
        }

        protected override void Execute()
        {
            SynchronizationContext context = SynchronizationContext.Current;
            if (context != null && UsePost)
            {
                // With Post, the folder is added later on the context's thread, after Execute has
                // already returned.
                context.Post(delegate { IncludeDirToProject(_ProjectName, _DirPath); }, null);
            }
            else
            {
                IncludeDirToProject(_ProjectName, _DirPath);
            }
        }

        protected override UndoUnit ReverseUnit()
        {
            // The reverse unit carries the same UsePost setting, so redo is deferred in the same
            // way as undo.
            return new AddedProjectDirUndoUnit(_ProjectName, _DirPath) { UsePost = UsePost };
        }

        protected override string Description
        {
            get { return string.Format("Removed {0} from {1}", Path.GetFileName(_DirPath), _ProjectName); }
        }
    }

    /// <summary>
    /// Reverts adding a folder to a project by deleting the matching project item.
    /// </summary>
    public class AddedProjectDirUndoUnit : UndoUnit
    {
        private string _ProjectName;
        private string _DirPath;
        private bool _UsePost;

        protected string ProjectName
        {
            get { return _ProjectName; }
        }

        protected string DirPath
        {
            get { return _DirPath; }
        }

        public bool UsePost
        {
            get { return _UsePost; }
            set { _UsePost = value; }
        }

		public AddedProjectDirUndoUnit(string projectName, string dirPath)
		{
			_ProjectName = projectName;
            _DirPath = dirPath;
		}

        /// <summary>
        /// Appends the platform separator only when it is missing: on Windows "C:\Src\Folder"
        /// becomes "C:\Src\Folder\", while "C:\Src\Folder\" comes back unchanged.
        /// </summary>
        private string AddDirSeparatorIfNeed(string path)
        {
            string separator = new string(Path.DirectorySeparatorChar, 1);
            if (path.EndsWith(separator))
            {
                return path;
            }
            else
            {
                return path + separator;
            }
        }

        /// <summary>
        /// The folder is looked up by its path with a trailing separator; if the project or the
        /// item is not found, nothing is deleted and no error is raised.
        /// </summary>
        private void ExcludeDirFormProject(string projectName, string dirPath)
        {
            EnvDTE.Project project = DevExpress.SolriNex.Core.SolriNex.Solution.FindEnvDTEProject(_ProjectName);
            if (project == null)
            {
                return;
            }
            EnvDTE.ProjectItem item = DevExpress.SolriNex.Core.SolriNex.Solution.FindProjectItemByPath(project, AddDirSeparatorIfNeed(_DirPath));
            if (item != null)
            {
                item.Delete();
            }
        }

        protected override void Execute()
        {
            SynchronizationContext context = SynchronizationContext.Current;
            if (context != null && UsePost)
            {
                context.Post(delegate { ExcludeDirFormProject(_ProjectName, _DirPath); }, null);
            }
            else
            {
                ExcludeDirFormProject(_ProjectName, _DirPath);
            }
        }

        protected override UndoUnit ReverseUnit()
        {
            return new RemovedProjectDirUndoUnit(_ProjectName, _DirPath) { UsePost = UsePost };
        }

        protected override string Description
        {
            get { return string.Format("Added {0} to {1}", Path.GetFileName(_DirPath), _ProjectName); }
        }
    }

    /// <summary>
    /// Reverts creating a directory: open documents under it are closed first, then the directory
    /// itself is removed.
    /// </summary>
    public class CreatedDirectoryUndo : UndoUnit
    {
        private string _DirectoryPath;

        /// <summary>
        /// A document matches when its full path contains the directory path anywhere, as tested by
        /// string.IndexOf.
        /// </summary>
        private void CloseDocumentsIfNeed()
        {
            IEnumerable<Document> documents = DevExpress.SolriNex.Core.SolriNex.Documents.GetAllOpenedDocuments();
            foreach (Document document in documents)
            {
                if (document != null && document.FullName.IndexOf(_DirectoryPath) >= 0)
                {
                    document.Close();
                }
            }
        }

		public CreatedDirectoryUndo(string dirPath)
		{
			_DirectoryPath = dirPath;
		}

        protected override void Execute()
        {
            CloseDocumentsIfNeed();
            if (Directory.Exists(_DirectoryPath))
            {
                // Directory.Delete without the recursive flag throws if the directory still holds
                // files or subdirectories.
                Directory.Delete(_DirectoryPath);
            }
        }

        protected override UndoUnit ReverseUnit()
        {
            return new DeletedDirectoryUndo(_DirectoryPath);
        }

        protected override string Description
        {
            get { return string.Format("Created {0}", Path.GetDirectoryName(_DirectoryPath)); }
        }
    }

    public class DeletedDirectoryUndo : UndoUnit
    {
        private string _DirectoryPath;

		public DeletedDirectoryUndo(string dirPath)
		{
			_DirectoryPath = dirPath;
		}

        /// <summary>
        /// Only the empty directory is recreated; nothing that was inside it comes back. An
        /// existing directory is left as it is.
        /// </summary>
        protected override void Execute()
        {
            if (!Directory.Exists(_DirectoryPath))
            {
                Directory.CreateDirectory(_DirectoryPath);
            }
        }

        protected override UndoUnit ReverseUnit()
        {
            return new CreatedDirectoryUndo(_DirectoryPath);
        }

        protected override string Description
        {
            get { return string.Format("Deleted {0}", Path.GetDirectoryName(_DirectoryPath)); }
        }
    }

    /// <summary>
    /// Reverts adding a project reference by removing it again through a VSProjectWrapper.
    /// </summary>
    public class AddedProjectReferenceUndoUnit : UndoUnit
    {
        private string _ProjectName;
        private string _ProjectReferenceName;

		public AddedProjectReferenceUndoUnit(string projectName, string projectReferenceName)
		{
			_ProjectName = projectName;
			_ProjectReferenceName = projectReferenceName;
		}

		protected override void Execute()
		{
			EnvDTE.Project project = DevExpress.SolriNex.Core.SolriNex.Solution.FindEnvDTEProject(_ProjectName);
			if (project == null)
			{
				return;
			}
			VSProjectWrapper vsproject = new VSProjectWrapper(project);
			// A failure is logged as a warning with its stack trace and not rethrown, so Execute
			// returns normally.
			try
			{
				vsproject.RemoveProjectReference(_ProjectReferenceName);
			}
			catch
			{
				Log.SendWarningWithStackTrace(string.Format("Could not undo adding the {0} project reference", _ProjectReferenceName));
			}
		}

		protected override UndoUnit ReverseUnit()
		{
			return new DeletedProjectReferenceUndoUnit(_ProjectName, _ProjectReferenceName);
		}

        protected override string Description
        {
            get { return string.Format("Added {0} project reference into {1}", _ProjectReferenceName, _ProjectName); }
        }
    }

    /// <summary>
    /// Wraps a VSProject and also keeps the EnvDTE project it was built from, available through
    /// Project.
    /// </summary>
    public class VSProjectWrapper : VSProject
    {
        EnvDTE.Project _Project;

		public VSProjectWrapper(EnvDTE.Project project)
			: base(project)
		{
			_Project = project;
		}

        public EnvDTE.Project Project
        {
            get { return _Project; }
        }
    }

    /// <summary>
    /// Reverts deleting a project reference by adding it back; errors are logged and swallowed as
    /// in the opposite unit.
    /// </summary>
    public class DeletedProjectReferenceUndoUnit : UndoUnit
    {
        private string _ProjectName;
        private string _ProjectReferenceName;

		public DeletedProjectReferenceUndoUnit(string projectName, string projectReferenceName)
		{
			_ProjectName = projectName;
			_ProjectReferenceName = projectReferenceName;
		}

		protected override void Execute()
		{
			EnvDTE.Project project = DevExpress.SolriNex.Core.SolriNex.Solution.FindEnvDTEProject(_ProjectName);
			if (project == null)
			{
				return;
			}
			VSProjectWrapper vsproject = new VSProjectWrapper(project);
			try
			{
				vsproject.AddProjectReference(_ProjectReferenceName);
			}
			catch
			{
				Log.SendWarningWithStackTrace(string.Format("Could not redo adding the {0} project reference", _ProjectReferenceName));
			}
		}

		protected override UndoUnit ReverseUnit()
		{
			return new AddedProjectReferenceUndoUnit(_ProjectName, _ProjectReferenceName);
		}

        protected override string Description
        {
            get { return string.Format("Deleted {0} project reference from {1}", _ProjectReferenceName, _ProjectName); }
        }
    }
}
