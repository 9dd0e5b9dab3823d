/*
 * Scans folders recursively for DLLs and loads each candidate assembly. Assemblies that fail
 * loading, authorization or restriction checks are rejected. An assembly that passes is kept only
 * if it is marked as a plug-in or plug-in package. The loader then creates an instance of every
 * concrete IPlugIn type carrying StandAloneCodeIssuesPlugInAttribute. The two name lists remember
 * accepted files, so the same path or file name is not loaded twice. Failures are written to the
 * disk log and never thrown to the caller. Progress messages go to the ITaskProgress given at
 * construction.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.IO;
using DevExpress.SolriNex.Common;
using System.Security.Permissions;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;
using DevExpress.ZenmeRix.Win32;

namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone {
    public class CodeIssuePlugInLoader {
        #region Constants
        private const string STR_AssemblyPattern = "*.dll";
        #endregion
        #region Fields
        /// <summary>
        /// Receives load-time messages from LoadAssembly's finally block, so it must not be null
        /// once a file reaches that point.
        /// </summary>
        private ITaskProgress _Progress;
        /// <summary>
        /// File names without folders, matched case-sensitively by List.Contains, of assemblies
        /// accepted as plug-ins.
        /// </summary>
        private List<string> _FileNames;
        private List<string> _FilePaths;
        #endregion
        public CodeIssuePlugInLoader(ITaskProgress progress) {
            _Progress = progress;
        }
        #region Properties
        /// <summary>
        /// When true, the file is read into a byte array and loaded from memory instead of through
        /// Assembly.LoadFrom with its path.
        /// </summary>
        public bool UseRawAssemblyLoad { get; set; }
        /// <summary>
        /// When true, an assembly must carry ZenmeRixAuthorizedAssemblyAttribute with an
        /// authorization other than Unauthorized.
        /// </summary>
        public bool LoadDXPlugInsOnly { get; set; }
        #endregion
        #region Private methods
        /// <summary>
        /// Returns only the first matching assembly-level attribute, or null when there is none or
        /// an argument is null.
        /// </summary>
        private object GetCustomAttribute(Assembly assembly, Type attributeType) {
            if((assembly == null) || (attributeType == null))
                return null;
            object[] attributes = assembly.GetCustomAttributes(attributeType, false);
            if((attributes == null) || (attributes.Length == 0))
                return null;
            return attributes[0];
        }
        /// <summary>
        /// Never returns null, so callers can check Length directly.
        /// </summary>
        private object[] GetCustomAttributes(Assembly assembly, Type attributeType) {
            if((assembly == null) || (attributeType == null))
                return new object[0];
            object[] attributes = assembly.GetCustomAttributes(attributeType, false);
            if((attributes == null) || (attributes.Length == 0))
                return new object[0];
            return attributes;
        }
        /// <summary>
        /// One VisualStudioVersionRestrictionAttribute, or at least one
        /// ZenmeRixProductRestrictionAttribute, is enough to reject the assembly.
        /// </summary>
        private bool HasRestrictions(Assembly assembly) {
            VisualStudioVersionRestrictionAttribute VersionAttribute = GetCustomAttribute(assembly, typeof(VisualStudioVersionRestrictionAttribute)) as VisualStudioVersionRestrictionAttribute;
            ZenmeRixProductRestrictionAttribute[] ProductAttributes = GetCustomAttributes(assembly, typeof(ZenmeRixProductRestrictionAttribute)) as ZenmeRixProductRestrictionAttribute[];
            return (VersionAttribute != null) || ((ProductAttributes != null) && (ProductAttributes.Length > 0));
        }
        private string GetFileName(string path) {
            if(string.IsNullOrEmpty(path))
                return string.Empty;
            return Path.GetFileName(path);
        }
        private bool IsPlugIn(Assembly assembly) {
            ZenmeRixAssemblyType type = GetAssemblyType(assembly);
            return (type == ZenmeRixAssemblyType.PlugIn) || (type == ZenmeRixAssemblyType.PlugInPackage);
        }
        private ZenmeRixAssemblyType GetAssemblyType(Assembly assembly) {
            if(assembly == null)
                return ZenmeRixAssemblyType.Unknown;
            // The ZenmeRix attribute is checked before the SolriNex one, so an assembly carrying
            // both is classified by the ZenmeRix attribute.
            if(assembly.IsDefined(typeof(ZenmeRixAssemblyAttribute), false)) {
                ZenmeRixAssemblyAttribute ZenmeRixAssembly = GetCustomAttribute(assembly, typeof(ZenmeRixAssemblyAttribute)) as ZenmeRixAssemblyAttribute;
                if(ZenmeRixAssembly == null)
                    return ZenmeRixAssemblyType.Unknown;
                return ZenmeRixAssembly.Type;
            }
            if(assembly.IsDefined(typeof(SolriNexAssemblyAttribute), false)) {
                SolriNexAssemblyAttribute SolriNexAssembly = GetCustomAttribute(assembly, typeof(SolriNexAssemblyAttribute)) as SolriNexAssemblyAttribute;
                if(SolriNexAssembly == null)
                    return ZenmeRixAssemblyType.Unknown;
                return SolriNexAssembly.AssemblyType;
            }
            return ZenmeRixAssemblyType.Unknown;
        }
        /// <summary>
        /// The result is FileNotFound for a missing path and also for any exception thrown while
        /// loading or checking. The out assembly can therefore be set even when the result is not
        /// OK.
        /// </summary>
        private PlugInLoadResult LoadAssembly(string path, out Assembly loadedAssembly) {
            loadedAssembly = null;
            if(string.IsNullOrEmpty(path))
                return PlugInLoadResult.FileNotFound;
            if(!System.IO.File.Exists(path))
                return PlugInLoadResult.FileNotFound;
            // The timer and the finally block start only after the existence checks, so missing
            // files produce no progress messages.
            HighResolutionTimer watch = new HighResolutionTimer(true);
            try {
                if(UseRawAssemblyLoad) {
                    byte[] rawAssembly = File.ReadAllBytes(path);
                    loadedAssembly = Assembly.Load(rawAssembly);
                } else
                    loadedAssembly = Assembly.LoadFrom(path);
                if(LoadDXPlugInsOnly) {
                    ZenmeRixAuthorizedAssemblyAttribute attrib = GetCustomAttribute(loadedAssembly, typeof(ZenmeRixAuthorizedAssemblyAttribute)) as ZenmeRixAuthorizedAssemblyAttribute;
                    if((attrib == null) || (attrib.Authorization == LoadAuthorization.Unauthorized)) {
                        CodeIssuesDiskLog.SendLine("Attempted to load \"{0}\" but it is not authorized.", path);
                        return PlugInLoadResult.Unauthorized;
                    }
                }
                if(HasRestrictions(loadedAssembly)) {
                    CodeIssuesDiskLog.SendLine(string.Format("Assembly \"{0}\" has restrictions", GetFileName(path)));
                    return PlugInLoadResult.RestrictionsSet;
                }
                return PlugInLoadResult.OK;
            } catch(Exception e) {
                CodeIssuesDiskLog.SendException(e);
                return PlugInLoadResult.FileNotFound;
            } finally {
                watch.Stop();
                _Progress.ProgressMessage(string.Format("Assembly loaded: {0}", GetFileName(path)));
                _Progress.ProgressMessage(string.Format("Load time: {0}", watch));
            }
        }
        /// <summary>
        /// Returns null only for a null assembly. If GetTypes throws, the result is an empty list.
        /// If a check fails partway through, the types already matched are kept.
        /// </summary>
        private List<Type> GetCodeIssuePluginTypes(Assembly assembly) {
            if(assembly == null)
                return null;
            List<Type> result = new List<Type>();
            Type[] types;
            try {
                types = assembly.GetTypes();
            } catch(Exception e) {
                CodeIssuesDiskLog.SendException("Exception raised while retrieving types", e);
                return result;
            }
            try {
                for(int i = 0; i < types.Length; i++) {
                    Type type = types[i];
                    if(IsCodeIssuePluginType(type))
                        result.Add(type);
                }
            } catch(Exception e) {
                CodeIssuesDiskLog.SendException("Exception raised while loading types", e);
            }
            return result;
        }
        private bool HasAttribute(Type type, Type attrType) {
            if((type == null) || (attrType == null))
                return false;
            try {
                object[] attributes = type.GetCustomAttributes(typeof(StandAloneCodeIssuesPlugInAttribute), false);
                return (attributes != null) && (attributes.Length > 0);
            }
            catch(Exception e) {
                CodeIssuesDiskLog.SendException(e);
                return false;
            }
        }
        /// <summary>
        /// Abstract types are skipped before anything else because Activator.CreateInstance cannot
        /// instantiate them.
        /// </summary>
        private bool IsCodeIssuePluginType(Type type) {
            if(type == null)
                return false;
            if(type.IsAbstract)
                return false;
            if(!ImplementsInterface(type, typeof(IPlugIn)))
                return false;
            return HasAttribute(type, typeof(StandAloneCodeIssuesPlugInAttribute));
        }
        private bool ImplementsInterface(Type type, Type interfaceType) {
            if((type == null) || (interfaceType == null))
                return false;
            // The interface is looked up by full name with case ignored.
            Type implementType = type.GetInterface(interfaceType.FullName, true);
            return implementType != null;
        }
        /// <summary>
        /// Lazily created so the list exists on first use without work in the constructor.
        /// </summary>
        private List<string> FileNames {
            get {
                if(_FileNames == null)
                    _FileNames = new List<string>();
                return _FileNames;
            }
        }
        private List<string> FilePaths {
            get {
                if(_FilePaths == null)
                    _FilePaths = new List<string>();
                return _FilePaths;
            }
        }
        #endregion
        #region Public methods
        /// <summary>
        /// A file is skipped if its full path or its bare file name was already accepted. The lists
        /// are filled only after an assembly passes every check, so a rejected file is tried again
        /// if it turns up later.
        /// </summary>
        public void LoadPlugIn(string file) {
            if(string.IsNullOrEmpty(file))
                return;
            // Matching by file name means that, of two same-named DLLs in different subfolders,
            // only the first accepted one is loaded. Which one comes first depends on the order
            // Directory.GetFiles returns them.
            if(FilePaths.Contains(file) || FileNames.Contains(GetFileName(file)))
                return;
            Assembly assembly;
            if(LoadAssembly(file, out assembly) != PlugInLoadResult.OK)
                return;
            if (assembly == null)
                return;
            if(!IsPlugIn(assembly))
                return;
            FilePaths.Add(file);
            FileNames.Add(GetFileName(file));
            List<Type> types = GetCodeIssuePluginTypes(assembly);
            Activate(types);
        }

        /// <summary>
        /// Each type is created through its parameterless constructor and the instance is not
        /// stored. One type that throws is logged without stopping the rest.
        /// </summary>
        private void Activate(List<Type> types) {
            foreach(Type type in types) {
                try {
                    Activator.CreateInstance(type);
                }
                catch(Exception e) {
                    CodeIssuesDiskLog.SendException(string.Format("Exception raised while registering plug-in: {0}", type.Name), e);
                }
            }
        }
        public void LoadPlugIns(IEnumerable<string> folders) {
            if(folders == null)
                return;
            foreach(string folder in folders)
                LoadPlugIns(folder);
        }
        /// <summary>
        /// Searches sourcePath and all of its subdirectories. An exception from the directory scan
        /// is logged and ends the scan of this folder only.
        /// </summary>
        public void LoadPlugIns(string sourcePath) {
            try {
                if(string.IsNullOrEmpty(sourcePath) || !Directory.Exists(sourcePath)) {
                    CodeIssuesDiskLog.SendLine(string.Format("Directory: {0} doesn't exist.", sourcePath));
                    return;
                }
                string[] files = Directory.GetFiles(sourcePath, STR_AssemblyPattern, SearchOption.AllDirectories);
                foreach(string file in files) {
                    LoadPlugIn(file);
                }
            }
            catch(Exception e) {
                CodeIssuesDiskLog.SendException(string.Format("Exception occurs while loading plug-ings from {0}", sourcePath), e);
            }
        }
        #endregion
    }
}
