/*
 * Copies a VsWebSite AssemblyReference into a WebSiteReferenceInfo: containing and referenced
 * project, name, full path and strong name.
 */
using VsWebSite;

namespace DevExpress.ZenmeRix.WebProjectInfo {
    public static class WebSiteReferenceHelper {
        public static WebSiteReferenceInfo GetWebSiteReferenceInfo(AssemblyReference reference) {
            WebSiteReferenceInfo result = new WebSiteReferenceInfo();
            result.Project = reference.ContainingProject;
            result.ReferencedProject = reference.ReferencedProject;
            string strongName = string.Empty;
            // If reading StrongName throws, the empty string is kept, so one reference does not
            // stop the whole conversion.
            try {
                strongName = reference.StrongName;
            } catch (System.Exception) {
            }
            result.StrongName = strongName;
            result.Name = reference.Name;
            result.FullPath = reference.FullPath;
            return result;
        }
    }
}
