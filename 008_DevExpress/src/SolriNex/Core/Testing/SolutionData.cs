/*
 * Holds the state of one solution's test run: project data keyed by project name, one framework
 * path per test provider, free-form string properties, and the listener passed at construction. It
 * derives from MarshalByRefObject, so another application domain works on this single object
 * through a proxy. All three dictionaries are created on the first write, so every reader first
 * checks for null and then answers null or an empty sequence. CleanUp empties and drops all of
 * this state, and later setters simply create the dictionaries again.
 */
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core.Testing {
    [Serializable]
    public class SolutionData : MarshalByRefObject, IEnumerable<ProjectData> {
        IUnitTestExecuteListener _Listener;
        Dictionary<string, ProjectData> _ProjectsData;
        Dictionary<UnitTestProvider, string> _FrameworkPaths;

        public SolutionData(IUnitTestExecuteListener listener){
            _Listener = listener;
        }

        /// <summary>
        /// The first ProjectData registered for a project name is kept; a later call with the same
        /// name is ignored, neither replacing it nor throwing.
        /// </summary>
        public void SetProjectData(string project, ProjectData projectData){
            if(_ProjectsData == null)
                _ProjectsData = new Dictionary<string, ProjectData>();
            if(_ProjectsData.ContainsKey(project))
                return;
            _ProjectsData.Add(project, projectData);
        }
        /// <summary>
        /// Null providers are skipped, and as with projects, the first path stored for a provider
        /// wins.
        /// </summary>
        public void SetFrameworkPath(UnitTestProvider provider, string path){
            if(provider == null)
                return;
            if(_FrameworkPaths== null)
                _FrameworkPaths = new Dictionary<UnitTestProvider, string>();
            if(_FrameworkPaths.ContainsKey(provider))
                return;
            _FrameworkPaths.Add(provider, path);
        }
        public string GetFrameworkPath(UnitTestProvider provider) {
            if(_FrameworkPaths == null || provider == null)
                return null;
            string result;
            if(_FrameworkPaths.TryGetValue(provider, out result))
                return result;
            else 
                return null;
        }
        /// <summary>
        /// Each ProjectData gets its own CleanUp before the dictionary is cleared, while the
        /// projects are still reachable; the fields are set to null only afterwards, which also
        /// drops the listener reference.
        /// </summary>
        public void CleanUp(){
            if(_ProjectsData != null){
                foreach(KeyValuePair<string, ProjectData> kvp in _ProjectsData){
                    kvp.Value.CleanUp();
                }
                _ProjectsData.Clear();
            }
            if(_FrameworkPaths != null)
                _FrameworkPaths.Clear();
            if(_Properties != null)
                _Properties.Clear();

            _Listener = null;
            _ProjectsData = null;
            _FrameworkPaths = null;
            _Properties = null;
        }
        /// <summary>
        /// Returning null gives the remoting object an unlimited lease, so a proxy held in another
        /// domain does not expire between calls.
        /// </summary>
        public override object InitializeLifetimeService(){
            return null;
        }
        public ProjectData this[string project] {
            get {
                if(_ProjectsData == null || string.IsNullOrEmpty(project))
                    return null;
                ProjectData result;
                if(_ProjectsData.TryGetValue(project, out result))
                    return result;
                else
                    return null;
            }
        }
        public IUnitTestExecuteListener Listener {
            get { return _Listener; }
        }
        /// <summary>
        /// Builds a new array of project names on each read, in the dictionary's enumeration order;
        /// the array is empty, not null, when nothing was registered.
        /// </summary>
        public string[] Projects {
            get {
                List<string> result = new List<string>();
                if(_ProjectsData != null){
                    IDictionaryEnumerator enumerator = (IDictionaryEnumerator)_ProjectsData.GetEnumerator();
                    while(enumerator.MoveNext())
                        result.Add(enumerator.Key as string);
                }
                return result.ToArray();
            }
        }
        /// <summary>
        /// Yields values lazily, so adding or clearing projects while a caller is still iterating
        /// makes the dictionary enumerator throw.
        /// </summary>
        public IEnumerator<ProjectData> GetEnumerator() {
            if(_ProjectsData != null)
                foreach(KeyValuePair<string, ProjectData> kvp in _ProjectsData)
                    yield return kvp.Value;
        }
        /// <summary>
        /// Returns false when no projects are registered, because the loop then never runs.
        /// </summary>
        public bool HasFramework(TargetFramework framework){
            foreach(ProjectData data in this){
                if(data.TargetFramework == framework)
                    return true;
            }
            return false;
        }
        /// <summary>
        /// Unlike the project and path setters, a property is overwritten: AddProperty("A", "1")
        /// followed by AddProperty("A", "2") leaves "2". Null or empty names are ignored.
        /// </summary>
        public void AddProperty(string name, string value){
            if(string.IsNullOrEmpty(name))
                return;
            if(_Properties == null)
                _Properties = new Dictionary<string, string>();
            _Properties[name] = value;
        }
        /// <summary>
        /// A name stored with a null value and a missing name both come back as null.
        /// </summary>
        public string GetProperty(string name){
            if(string.IsNullOrEmpty(name) || _Properties == null)
                return null;
            string result;
            if(_Properties.TryGetValue(name, out result))
                return result;
            else
                return null;
        }
        public IEnumerable<KeyValuePair<string, string>> Properties {
            get {
                if(_Properties != null)
                    foreach(KeyValuePair<string, string> kvp in _Properties)
                        yield return kvp;
            }
        }

        IEnumerator IEnumerable.GetEnumerator() {
            return GetEnumerator();
        }
        Dictionary<string, string> _Properties;
    }
}
