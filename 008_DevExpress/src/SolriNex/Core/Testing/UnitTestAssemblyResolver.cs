/*
 * Loads test assemblies and their dependencies, searching a list of extra directories. Every
 * instance routes through one static shared instance. Only the first instance constructed creates
 * the lists and hooks AppDomain.AssemblyResolve, and both the static and the instance methods
 * forward to it. Loads go through LoadInternal. It checks the assemblies it has already loaded,
 * then prefers a file with the same name in the registered directories, and records what it loads
 * so the resolve handler can hand it out again. Assembly full names read from files are cached per
 * path, failures included.
 */
using System;
using System.IO;
using System.Collections;
using System.Reflection;
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core.Testing {
    public class UnitTestAssemblyResolver : MarshalByRefObject{
        List<string> _Dirs;
        List<Assembly> _Loaded;
        Hashtable _AssemblyFullnameCache;
        static UnitTestAssemblyResolver _Instance;

        /// <summary>
        /// A second instance returns early, so its own lists stay null and it is not subscribed to
        /// the event. Its public methods still work because they go through the shared instance.
        /// </summary>
        public UnitTestAssemblyResolver() {
            if(_Instance != null)
                return;
            _Instance = this;
            _Loaded = new List<Assembly>();
            _Dirs = new List<string>();
            _AssemblyFullnameCache = new Hashtable();
            AppDomain.CurrentDomain.AssemblyResolve += CurrentDomain_AssemblyResolve;
        }

        /// <summary>
        /// The folder goes to the shared instance's list (a later instance leaves its own null).
        /// </summary>
        public UnitTestAssemblyResolver(string basePath)
            : this() {
            _Instance._Dirs.Add(basePath);
        }

        /// <summary>
        /// Reads the display name from the file's metadata with AssemblyName.GetAssemblyName and
        /// caches it by full path. A file that is not a valid assembly is cached as an empty
        /// string, which passes the non-null check on later calls, so the file is not read again. A
        /// missing file or a bad path returns an empty string without caching anything.
        /// </summary>
        string GetAssemblyFullname(string file) {
            if(string.IsNullOrEmpty(file))
                return string.Empty;
            try {
                FileInfo file_info = new FileInfo(file);
                if(!file_info.Exists)
                    return string.Empty;
                string name = _AssemblyFullnameCache[file_info.FullName] as string;
                if(name != null)
                    return name;
                try {
                    name = AssemblyName.GetAssemblyName(file_info.FullName).FullName;
                    _AssemblyFullnameCache[file_info.FullName] = name;
                }
                catch {
                    _AssemblyFullnameCache[file_info.FullName] = string.Empty;
                    return string.Empty;
                }
                return name;
            }
            catch {
                return string.Empty;
            }
        }
        /// <summary>
        /// The argument may be a file path or a display name. When it names an assembly file, that
        /// file's full name is compared with each loaded assembly's FullName; otherwise the
        /// argument itself is compared.
        /// </summary>
        Assembly GetLoaded(string name) {
            if(_Loaded == null || string.IsNullOrEmpty(name))
                return null;
            string fullname = GetAssemblyFullname(name);
            if(!string.IsNullOrEmpty(fullname))
                name = fullname;
            foreach(Assembly assembly in _Loaded)
                if(assembly.FullName == name)
                    return assembly;
            return null;
        }
        string FindInDirectory(string name, string dir, bool checkByFullName) {
            if(string.IsNullOrEmpty(dir))
                return null;
            DirectoryInfo dir_info = new DirectoryInfo(dir);
            if(!dir_info.Exists)
                return null;
            string[] name_parts = name.Split(',');
            bool byfullname = name_parts.Length > 1;
            string asm_name = name_parts[0];
            if(!asm_name.EndsWith(".dll"))
                asm_name += ".dll";
            foreach(FileInfo file_info in dir_info.GetFiles("*.dll")){
                if(string.Compare(asm_name, file_info.Name, true) == 0)
                    return file_info.FullName;
                if(byfullname && checkByFullName)
                    if(GetAssemblyFullname(file_info.FullName) == name)
                        return file_info.FullName;
            }
            return null;
        }
        /// <summary>
        /// When the file exists, a file with the same simple name in a registered directory takes
        /// precedence over the given path. If LoadFrom throws, the raw bytes are loaded instead. If
        /// no file exists, the argument is treated as a display name for Assembly.Load. Every
        /// failure ends in null.
        /// </summary>
        Assembly LoadInternal(string fileName) {
            Assembly result = GetLoaded(fileName);
            if(result != null)
                return result;
            if(File.Exists(fileName)){
                string fullname = GetAssemblyFullname(fileName);
                string find_result = FindInDirectoriesInternal(fullname);
                if(!string.IsNullOrEmpty(find_result))
                    fileName = find_result;
                try {
                    result = Assembly.LoadFrom(fileName);
                }catch {
                    try {
                        byte[] asm_from_file = File.ReadAllBytes(fileName);
                        result = Assembly.Load(asm_from_file);
                    }catch {}
                }
            }else{
                try {
                    result = Assembly.Load(fileName);
                }
                catch { }
            }
            // Recording the result lets GetLoaded answer later requests, including those from the
            // resolve handler, without loading the assembly again.
            if(result != null && !_Loaded.Contains(result))
                _Loaded.Add(result);
            return result;
        }
        /// <summary>
        /// Runs two passes. A file-name match in any directory beats a full-name match, so the
        /// costlier full-name pass, which reads the metadata of every DLL, runs only when the first
        /// pass finds nothing. Within each pass, directories are tried in the order they were
        /// added.
        /// </summary>
        string FindInDirectoriesInternal(string name) {
            foreach(string dir in _Dirs){
                string find_result = FindInDirectory(name, dir, false);
                if(!string.IsNullOrEmpty(find_result))
                    return find_result;
            }
            foreach(string dir in _Dirs){
                string find_result = FindInDirectory(name, dir, true);
                if(!string.IsNullOrEmpty(find_result))
                    return find_result;
            }
            return null;
        }
        /// <summary>
        /// The static helpers create the shared instance on demand; the constructor already assigns
        /// _Instance, so this assignment stores the same object.
        /// </summary>
        public static Assembly Load(string fileName) {
            if(_Instance == null)
                _Instance = new UnitTestAssemblyResolver();
            return _Instance.LoadAssembly(fileName);
        }
        
        public Assembly LoadAssembly(string fileName){
            if(_Instance != null)
                return _Instance.LoadInternal(fileName);
            return LoadInternal(fileName);
        }

        public static void RemovePath(string path){
            if(_Instance == null)
                _Instance = new UnitTestAssemblyResolver();
            _Instance.RemoveDirectory(path);
        }
        /// <summary>
        /// Does nothing unless the path currently exists on disk; paths are matched by exact,
        /// case-sensitive string comparison.
        /// </summary>
        public void RemoveDirectory(string path){
            if(!Directory.Exists(path))
                return;
            if(_Instance != null) {
                if(_Instance._Dirs.Contains(path))
                    _Instance._Dirs.Remove(path);
            }
            else if(_Dirs.Contains(path))
                _Dirs.Remove(path);
        }
        public static void AddPath(string path){
            if(_Instance == null)
                _Instance = new UnitTestAssemblyResolver();
            _Instance.AddDirectory(path);
        }
        /// <summary>
        /// Ignores directories that do not exist and paths already in the list, comparing them as
        /// exact strings; the basePath constructor adds its folder without either check.
        /// </summary>
        public void AddDirectory(string path){
            if(!Directory.Exists(path))
                return;
            if(_Instance != null) {
                if(!_Instance._Dirs.Contains(path))
                    _Instance._Dirs.Add(path);
            }
            else if(!_Dirs.Contains(path))
                _Dirs.Add(path);
        }

        public override object InitializeLifetimeService() {
            return null;
        }

        public static string FindInDirectories(string name) {
            if(_Instance == null)
                _Instance = new UnitTestAssemblyResolver();
            return _Instance.FindInDirectoriesInternal(name);
        }

        /// <summary>
        /// args.Name is the display name being requested. An assembly this resolver already loaded
        /// is returned first, then one found in the registered directories. As a last resort, the
        /// name is tried as a path with LoadFrom. Returning null, including after any exception,
        /// leaves the request unresolved by this handler.
        /// </summary>
        Assembly CurrentDomain_AssemblyResolve(object sender, ResolveEventArgs args) {
            Assembly loaded = GetLoaded(args.Name);
            if(loaded != null)
                return loaded;
            try {
                string result = FindInDirectoriesInternal(args.Name);
                if(!string.IsNullOrEmpty(result))
                    return LoadAssembly(result);
                loaded = Assembly.LoadFrom(args.Name);
                if(loaded != null && !_Loaded.Contains(loaded))
                    _Loaded.Add(loaded);
            }
            catch {
                return null;
            }
            return loaded;
        }
    }
}
