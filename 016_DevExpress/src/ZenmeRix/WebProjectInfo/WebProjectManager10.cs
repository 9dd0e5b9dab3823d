/*
 * Handles web site projects whose automation object is a VSWebSite. It recognizes such projects
 * and creates a WebProjectInfo10 for each one. It also turns assembly-reference added and removed
 * notifications into WebSiteReferenceInfo calls on a listener. GetAssemblyReferencesEvents reaches
 * the event source through the site's VSWebSiteEvents.
 */
using System;
using System.Collections;
using EnvDTE;
using VSWebSite = VsWebSite.VSWebSite;
using VSWebSiteEvents = VsWebSite.VSWebSiteEvents;
using AssemblyReference = VsWebSite.AssemblyReference;
using AssemblyReferencesEvents = VsWebSite.AssemblyReferencesEvents;

namespace DevExpress.ZenmeRix.WebProjectInfo {
    public class WebProjectManager10 : WebProjectManager {

        Hashtable _EventsHash = new Hashtable();
        IWebSiteProjectEngineEventsListener _Listener;

        /// <summary>
        /// Returns null both for a null project and for a project whose object is not a web site.
        /// </summary>
        VSWebSite GetWebSite(Project project) {
            if (project == null) return null;
            return project.Object as VSWebSite;
        }
        /// <summary>
        /// Returns null when the project is not a web site, so callers must check before
        /// subscribing.
        /// </summary>
        AssemblyReferencesEvents GetAssemblyReferencesEvents(Project project) {
            VSWebSite webSite = GetWebSite(project);
            if (webSite == null) return null;
            VSWebSiteEvents webSiteEvents = webSite.VSWebSiteEvents;
            return webSiteEvents.AssemblyReferencesEvents;
        }
        public override WebProjectInfo CreateProjectInfo(Project project) {
            return new WebProjectInfo10(project);
        }
        public override bool IsWebProject(Project project) {
            return project.Object is VSWebSite;
        }

        /// <summary>
        /// Does nothing while no listener is set. Otherwise it converts the reference into a
        /// snapshot before notifying the listener.
        /// </summary>
        void ehAssemblyReferenceAdded(AssemblyReference reference) {
            if (_Listener == null) return;
            WebSiteReferenceInfo webSiteReferenceInfo = WebSiteReferenceHelper.GetWebSiteReferenceInfo(reference);
            _Listener.ReferenceAdded(webSiteReferenceInfo);
        }
        void ehAssemblyReferenceRemoved(AssemblyReference reference) {
            if (_Listener == null) return;
            WebSiteReferenceInfo webSiteReferenceInfo = WebSiteReferenceHelper.GetWebSiteReferenceInfo(reference);
            _Listener.ReferenceRemoved(webSiteReferenceInfo);
        }
    }
}
