/*
 * Abstract base for a reference held by a project; it stores the owning project, which cannot be
 * null, and leaves all other properties to subclasses, while removal only logs an error unless
 * overridden.
 */
namespace DevExpress.SolriNex.Core {
    using System;

    public abstract class Reference {
        private VSProject _Project;

        /// <summary>
        /// Rejects a null project with ArgumentNullException, so Project is never null afterwards
        /// and Remove can safely read its Type.
        /// </summary>
        protected internal Reference(VSProject project) {
            if (project == null)
                throw new ArgumentNullException("project");
            this._Project = project;
        }
        /// <summary>
        /// The base version removes nothing; it only logs an error with a stack trace naming the
        /// project's type, so a subclass must override it to support removal.
        /// </summary>
        public virtual void Remove() {
            Diagnostics.Core.Log.SendErrorWithStackTrace("Cannot not remove a reference from a project of type, {0}.", _Project.Type);
        }

        public VSProject Project { get { return _Project; } }
        public abstract string Name { get; }
        public abstract int BuildNumber { get; }
        public abstract bool CopyLocal { get; set; }
        public abstract string Culture { get; }
        public abstract string Description { get; }
        public abstract string Identity { get; }
        public abstract int MajorVersion { get; }
        public abstract int MinorVersion { get; }
        public abstract string Path { get; }
        public abstract string PublicKeyToken { get; }
        public abstract int RevisionNumber { get; }
        public abstract bool StrongName { get; }
        public abstract ReferenceType Type { get; }
        public abstract string Version { get; }
        public abstract bool SupportsSpecificVersion { get; }
        public abstract bool SpecificVersion { get; set; }
    }
}
