/*
 * Event data carrying a parsed ProjectElement; the constructor stores it, and handlers can only
 * read it through the Project property.
 */
using DevExpress.SolriNex.StructuralParser;
using System;

namespace DevExpress.SolriNex.Core
{
    public class ProjectParsedEventArgs : EventArgs
    {
        private ProjectElement _Project;

        public ProjectParsedEventArgs(ProjectElement project)
        {
            _Project = project;
        }   
        public ProjectElement Project
        {
            get { return _Project; }
        }
    }
}
