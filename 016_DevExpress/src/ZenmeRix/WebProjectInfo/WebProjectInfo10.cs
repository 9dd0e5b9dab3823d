/*
 * Reads the assembly references of a web site project through its VsWebSite automation object and
 * returns them in three forms. GetWebSiteAssemblyReferences walks the reference collection and
 * converts each entry with WebSiteReferenceHelper. GetAssemblyReferencesNameValueCollection turns
 * those entries into a collection keyed by full path or strong name. AssemblyReferences exposes
 * only the keys of that collection.
 */
using System;
using System.Collections;
using System.Collections.Specialized;
using EnvDTE;
using VSWebSite = VsWebSite.VSWebSite;
using AssemblyReferences = VsWebSite.AssemblyReferences;
using AssemblyReference = VsWebSite.AssemblyReference;
using DevExpress.SolriNex.Common;

namespace DevExpress.ZenmeRix.WebProjectInfo {

    public class WebProjectInfo10 : WebProjectInfo {
        public WebProjectInfo10(Project project) : base(project) {
        }

        /// <summary>
        /// The key is the FullPath if it is non-empty, otherwise the StrongName. A reference with
        /// neither is dropped. The value is the referenced project's FullName, or an empty string
        /// for plain assemblies. NameValueCollection.Add merges values under a repeated key, so two
        /// references with the same path become one key.
        /// </summary>
        NameValueCollection GetAssemblyReferencesNameValueCollection() {
            NameValueCollection result = new NameValueCollection();
            WebSiteReferenceInfo[] list = GetWebSiteAssemblyReferences();
            foreach (WebSiteReferenceInfo info in list) {
                string path = info.FullPath;
                string strongName = info.StrongName;
                string key = null;
                if (path != null && path.Length > 0) {
                    key = path;
                } else if (strongName != null && strongName.Length > 0) {
                    key = strongName;
                }
                if (key != null) {
                    if (info.ReferencedProject != null) {
                        // If reading the referenced project's FullName throws, that reference is
                        // left out entirely.
                        try {
                            result.Add(key, info.ReferencedProject.FullName);
                        } catch (Exception) {
                        }
                    } else
                        result.Add(key, string.Empty);
                }
            }
            return result;
        }
        /// <summary>
        /// Any exception while walking the references discards the partial list, so the caller gets
        /// an empty array rather than some of the entries.
        /// </summary>
        WebSiteReferenceInfo[] GetWebSiteAssemblyReferences() {
            ArrayList list = new ArrayList();
            try {
                VSWebSite webSite = Project.Object as VSWebSite;
                if (webSite != null) {
                    AssemblyReferences refs = webSite.References;
                    int iCount = refs.Count;
                    // The COM collection is indexed from 1 through Count inclusive.
                    for (int n = 1; n <= iCount; n++) {
                        AssemblyReference assemblyRef = refs.Item(n) as AssemblyReference;
                        if (assemblyRef != null) {
                            WebSiteReferenceInfo webSiteReferenceInfo = WebSiteReferenceHelper.GetWebSiteReferenceInfo(assemblyRef);
                            list.Add(webSiteReferenceInfo);
                        }
                    }
                }
            } catch (Exception) {
                list = null;
            }
            if (list == null)
                return new WebSiteReferenceInfo[0];
            return (WebSiteReferenceInfo[])list.ToArray(typeof(WebSiteReferenceInfo));
        }

        public override WebSiteReferenceInfo[] GetAssemblyReferences() {
            return GetWebSiteAssemblyReferences();
        }

        public override NameValueCollection GetReferences() {
            return GetAssemblyReferencesNameValueCollection();
        }

        /// <summary>
        /// Returns the collection's keys, so a path or strong name shared by several references
        /// appears once.
        /// </summary>
        public override string[] AssemblyReferences {
            get {
                NameValueCollection nameValueCollection = GetAssemblyReferencesNameValueCollection();
                if (nameValueCollection == null)
                    return new string[0];
                return nameValueCollection.AllKeys;
            }
        }
    }
}
