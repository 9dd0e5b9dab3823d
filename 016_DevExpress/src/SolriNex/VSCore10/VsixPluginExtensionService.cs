/*
 * Collects DLL file paths from the folders of assemblies that export IVsixPluginExtension through
 * the Visual Studio component model. GetExtensions asks the global service provider for the
 * component model and copies its exports into a list. GetPluginPaths takes each export's assembly
 * directory, optionally appends a subfolder, and gathers the *.dll files found there. A failure
 * for one export is traced and skipped. GetVsixPluginPaths combines the assembly folders with
 * their Plugins subfolders, while GetVsixSystemPluginPaths reads only the System subfolders.
 */
using EnvDTE80;
using Microsoft.VisualStudio.ComponentModelHost;
using Microsoft.VisualStudio.Shell;
using DevExpress.SolriNex.Common;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.IO;

namespace DevExpress.SolriNex.VSCore10 {
    public class VsixPluginExtensionService : IVsixPluginExtensionService{        
        private const string StrPlugins = "Plugins";
        private const string StrSystem = "System";
        private const string StrDllPattern = "*.dll";

        /// <summary>
        /// The as cast yields null when the service is missing or is not an IComponentModel, so
        /// callers must check.
        /// </summary>
        private static IComponentModel GetComponentModel() {
            return ServiceProvider.GlobalProvider.GetService(typeof(SComponentModel)) as IComponentModel;
        }        
        /// <summary>
        /// Copies the exports into a new list, so the result is never null, even when no component
        /// model is available.
        /// </summary>
        private static IEnumerable<T> GetExtensions<T>() where T : class {
            List<T> result = new List<T>();
            IComponentModel componentModel = GetComponentModel();
            if (componentModel == null)
                return result;
            IEnumerable<T> extensions = componentModel.GetExtensions<T>();
            if (extensions != null)
                result.AddRange(extensions);
            return result;
        }
        private void Log(string msg, params object[] args) {
            string text = string.Format(CultureInfo.CurrentCulture, msg, args);
            Trace.WriteLine(text);
        }
        /// <summary>
        /// Recurses into inner exceptions, so the whole chain is traced with the outermost
        /// exception first.
        /// </summary>
        private void Log(Exception ex) {
            Log("Exception: {0}", ex.Message);
            Log("StackTrace: {0}", ex.StackTrace);
            if (ex.InnerException != null) {
                Log(ex.InnerException);
            }
        }
        /// <summary>
        /// Each export contributes the directory of its own assembly; a null or empty subFolder
        /// searches that directory itself. For example, an export loaded from C:\Ext\A.dll with
        /// subFolder "Plugins" searches C:\Ext\Plugins. Exports that share a folder add the same
        /// files again, because nothing removes duplicates.
        /// </summary>
        private IEnumerable<string> GetPluginPaths(IEnumerable<IVsixPluginExtension> extensions, string subFolder) {
            List<string> paths = new List<string>();
            if (extensions == null)
                return paths;
            foreach (IVsixPluginExtension item in extensions) {
                try {
                    Type type = item.GetType();
                    string location = type.Assembly.Location;
                    string folder = Path.GetDirectoryName(location);
                    string folderToSearch = folder;
                    if (!string.IsNullOrEmpty(subFolder)) {
                        folderToSearch = Path.Combine(folder, subFolder);
                    }
                    // Only the top level of the folder is searched. A missing folder makes
                    // GetFiles throw, and the catch logs it and moves on to the next export.
                    string[] files = Directory.GetFiles(folderToSearch, StrDllPattern);
                    paths.AddRange(files);
                } catch (Exception ex) {
                    Log(ex);
                }
            }
            return paths;
        }

        /// <summary>
        /// Puts DLLs from the assembly folders first, then DLLs from their Plugins subfolders. The
        /// extension list is already materialized, so enumerating it twice queries the component
        /// model only once.
        /// </summary>
        public IEnumerable<string> GetVsixPluginPaths() {
            List<string> paths = new List<string>();

            IEnumerable<IVsixPluginExtension> extensions = GetExtensions<IVsixPluginExtension>();
            if (extensions == null)
                return paths;

            IEnumerable<string> extensionPaths = GetPluginPaths(extensions, null);
            if (extensionPaths != null)
                paths.AddRange(extensionPaths);

            extensionPaths = GetPluginPaths(extensions, StrPlugins);
            if (extensionPaths != null)
                paths.AddRange(extensionPaths);

            return paths;
        }

        /// <summary>
        /// Reads only the System subfolders next to each exporting assembly.
        /// </summary>
        public IEnumerable<string> GetVsixSystemPluginPaths() {
            List<string> paths = new List<string>();

            IEnumerable<IVsixPluginExtension> extensions = GetExtensions<IVsixPluginExtension>();
            if (extensions == null)
                return paths;

            IEnumerable<string> extensionPaths = GetPluginPaths(extensions, StrSystem);
            if (extensionPaths != null)
                paths.AddRange(extensionPaths);
            return paths;
        }
    }    
}
