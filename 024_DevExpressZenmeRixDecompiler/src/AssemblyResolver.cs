/*
 * Turns assembly names and references into loaded metadata scopes through one shared instance.
 * Reference resolution looks in a scope cache keyed by full name, then the GAC, then the
 * referencing assembly's folder, and finally a file dialog if UseFileSelector is set. A file found
 * this way is loaded, cached and announced through AssemblyResolved. The name-based Resolve and
 * ResolvePartial overloads go straight to the GAC or ScopeManager. CloseScope and AddScope keep
 * the cache in step with open scopes.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.ZenmeRix.AssemblyResolver;

namespace DevExpress.ZenmeRix.Decompiler {
	public class AssemblyResolver : IAssemblyResolver {
		static AssemblyResolver _Instance;
		public event AssemblyResolvedEventHandler AssemblyResolved;
		/// <summary>
		/// Keys must be the exact full-name string the assembly's metadata reports, since lookups
		/// do no name normalisation.
		/// </summary>
		Dictionary<string, IMetaDataScope> _ScopesCache;
		bool _ResolveReferenceAssembly;
		ScopeOptions LoadOptions = ScopeOptions.LoadPDB;
		bool _UseFileSelector;

		AssemblyResolver() {
			_ScopesCache = new Dictionary<string, IMetaDataScope>();
		}

		/// <summary>
		/// Yields null both for a missing key and for a null cached scope, so callers fall through
		/// to a fresh lookup in either case.
		/// </summary>
		IAssemblyInfo GetFromCache(string fullName) {
			if(!_ScopesCache.ContainsKey(fullName))
				return null;
			var scope = _ScopesCache[fullName];
			if(scope == null)
				return null;
			return scope.Assembly;
		}

		public IAssemblyInfo ResolvePartial(string partialName) {
			return ResolvePartial(partialName, ScopeOptions.ProcessCsz);
		}

		public IAssemblyInfo ResolvePartial(string partialName, ScopeOptions options) {
			// ProcessCsz is always OR-ed in, so a caller's options can add flags but never remove
			// this one.
			var scope = ScopeManager.FromPartialName(partialName, options | ScopeOptions.ProcessCsz);
			if(scope == null)
				return null;
			if(AssemblyResolved != null)
				AssemblyResolved(new AssemblyResolvedEventArgs(scope));
			return scope.Assembly;
		}

		public IAssemblyInfo Resolve(string fullName) {
			return Resolve(fullName, ScopeOptions.ProcessCsz);
		}

		public IAssemblyInfo Resolve(string fullName, ScopeOptions options) {
			IAssemblyInfo result = GetFromCache(fullName);
			if(result != null)
				return result;
			// On a cache miss this overload consults only the GAC; an empty GAC path returns null
			// without searching any folder.
			var assemblyInGac = Resolver.FindAssemblyInGac(fullName);
			if(string.IsNullOrEmpty(assemblyInGac))
				return result;
			var scope = ScopeManager.FromFile(assemblyInGac, options | ScopeOptions.ProcessCsz, this);
			if(scope == null)
				return null;
			if(AssemblyResolved != null)
				AssemblyResolved(new AssemblyResolvedEventArgs(scope));
			return scope.Assembly;
		}

		string GetScopeLocation(IMetaDataInfo info) {
			var scopeItem = info as IMetaDataScopeItem;
			if(scopeItem == null)
				return null;
			var scope = scopeItem.Scope;
			if(scope == null)
				return null;
			return Path.GetDirectoryName(scope.Location);
		}

		public string ResolveAssemblyPath(IAssemblyReferenceInfo assemblyReference) {
			if(assemblyReference == null)
				return null;
			// The search folder is the directory of the scope the reference was read from, or null
			// if the reference is not a scope item or has no scope.
			return ResolveAssemblyPath(assemblyReference.FullName, GetScopeLocation(assemblyReference));
		}

		string GetName(string fullName) {
			var name = new AssemblyName(fullName);
			return name.Name;
		}

		public string ResolveAssemblyPath(string fullName, string folder) {
			// Search order is GAC, then folder, then an optional modal dialog; no match or a
			// cancelled dialog returns an empty string rather than null.
			string result = Resolver.FindAssemblyInGac(fullName);
			if(!string.IsNullOrEmpty(result))
				return result;
			result = Resolver.FindAssemblyInFolder(folder, GetName(fullName));
			if(!string.IsNullOrEmpty(result))
				return result;
			if(UseFileSelector) {
				var dlg = new AssemblyFileSelector(fullName, folder);
				if(dlg.ShowDialog() == DialogResult.OK)
					return dlg.AssemblyPath;
			}
			return string.Empty;
		}

		public IAssemblyInfo Resolve(IAssemblyReferenceInfo reference, ScopeOptions options) {
			if(reference == null)
				return null;
			string fullName = reference.FullName;
			IAssemblyInfo result = GetFromCache(fullName);
			if(result != null)
				return result;
			string path = ResolveAssemblyPath(reference);
			if(string.IsNullOrEmpty(path))
				return null;
			// The scope is cached under its own full name before handlers run, so a handler
			// calling AssemblyIsLoaded already sees it.
			var scope = ScopeManager.FromFile(path, LoadOptions, this);
			if(scope == null)
				return null;
			AddScope(scope);
			if(AssemblyResolved != null)
				AssemblyResolved(new AssemblyResolvedEventArgs(scope));
			return scope.Assembly;
		}

		public IAssemblyInfo ResolvePartial(IAssemblyReferenceInfo reference, ScopeOptions options) {
			return Resolve(reference, options);
		}

		public bool AssemblyIsLoaded(string fullName) {
			return _ScopesCache.ContainsKey(fullName);
		}

		/// <summary>
		/// Closes the scope and drops its entry so a later Resolve loads the assembly again;
		/// unknown names are ignored.
		/// </summary>
		public void CloseScope(string fullName) {
			if(!_ScopesCache.ContainsKey(fullName))
				return;
			var scope = _ScopesCache[fullName];
			if(scope != null) {
				scope.Close(true);
				scope = null;
			}
			_ScopesCache.Remove(fullName);
		}

		public void AddScope(IMetaDataScope scope) {
			if(scope == null)
				return;
			var assembly = scope.Assembly;
			if(assembly == null)
				return;
			var name = assembly.FullName;
			if(string.IsNullOrEmpty(name))
				return;
			// A later scope with the same full name replaces the earlier one in the cache, and the
			// earlier scope is not closed here.
			if(_ScopesCache.ContainsKey(name)) {
				_ScopesCache[name] = scope;
				return;
			}
			_ScopesCache.Add(name, scope);
		}

		public string GetLoadedAssemblyPath(string assemblyFullName) {
			IMetaDataScope scope;
			if(!_ScopesCache.TryGetValue(assemblyFullName, out scope))
				return null;
			if(scope == null)
				return null;
			return scope.Location;
		}

		public IMetaDataScope LoadScopeFromFile(string path) {
			var scope = ScopeManager.FromFile(path, LoadOptions, this);
			if(scope == null)
				return scope;
			var assembly = scope.Assembly;
			// With ResolveReferenceAssembly on, a file marked with ReferenceAssemblyAttribute is
			// replaced by a scope loaded from the GAC path for the same full name.
			if(ResolveReferenceAssembly && assembly.IsDefined("System.Runtime.CompilerServices.ReferenceAssemblyAttribute", false))
				scope = ScopeManager.FromFile(Resolver.FindAssemblyInGac(assembly.FullName), LoadOptions, this);
			return scope;
		}

		public bool ResolveReferenceAssembly {
			get { return _ResolveReferenceAssembly; }
			set { _ResolveReferenceAssembly = value; }
		}

		public bool UseFileSelector {
			get { return _UseFileSelector; }
			set { _UseFileSelector = value; }
		}

		/// <summary>
		/// The constructor is private, so this instance is created on first access and reused
		/// afterwards.
		/// </summary>
		public static AssemblyResolver Instance {
			get {
				if(_Instance == null)
					_Instance = new AssemblyResolver();
				return _Instance;
			}
		}
	}
}
