// Missing own part: the source-model service the structural parser's callers use (ParserServices.SourceModelService), over the element tree.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// Keeps one active solution, set from outside through SetActiveSolution. Name and tree lookups
	/// walk the LanguageElement tree directly, while type and declaration lookups go to
	/// ParserServices.SourceTreeResolver. Storage, macro and cache-notification members do nothing,
	/// return null or return fixed values.
	/// </summary>
	public class SourceModelService : ISourceModelService {
		/// <summary>
		/// Stays null until SetActiveSolution is called. ActiveSolution, SolutionNode,
		/// ActiveProject and FindType(string) all read it.
		/// </summary>
		SolutionElement _ActiveSolution;

		public SolutionElement ActiveSolution { get { return _ActiveSolution; } }
		/// <summary>
		/// Replaces the solution outright. Passing null clears it, so ActiveProject and
		/// FindType(string) return null afterwards.
		/// </summary>
		public void SetActiveSolution(SolutionElement solution) { _ActiveSolution = solution; }
		[Obsolete("Use ActiveSolution instead.")]
		public SolutionElement SolutionNode { get { return _ActiveSolution; } }
		/// <summary>The first project of the active solution.</summary>
		public ProjectElement ActiveProject {
			get {
				// Returns whichever project AllProjects enumerates first, and null when there is
				// no solution or it has no projects.
				if (_ActiveSolution == null) return null;
				foreach (ProjectElement project in _ActiveSolution.AllProjects)
					return project;
				return null;
			}
		}

		/// <summary>
		/// Shared by the Get* lookups. findRecursive chooses AllDescendants, which goes to every
		/// depth, or Nodes, which holds only direct children. Matches keep their enumeration order,
		/// and a null element gives an empty collection rather than null.
		/// </summary>
		static LanguageElementCollection Collect(LanguageElement element, bool findRecursive, Predicate<LanguageElement> match) {
			LanguageElementCollection result = new LanguageElementCollection();
			if (element == null) return result;
			IEnumerable children = findRecursive ? (IEnumerable)element.AllDescendants() : element.Nodes;
			foreach (LanguageElement child in children)
				if (match(child))
					result.Add(child);
			return result;
		}
		/// <summary>
		/// Elements that are TypeParameter are rejected even though they pass the TypeDeclaration
		/// test, so type parameters never count as types.
		/// </summary>
		static bool IsType(LanguageElement element) { return element is TypeDeclaration && !(element is TypeParameter); }
		public LanguageElementCollection GetTypes(LanguageElement element) { return GetTypes(element, false); }
		public LanguageElementCollection GetTypes(LanguageElement element, bool findRecursive) { return Collect(element, findRecursive, IsType); }
		public LanguageElementCollection GetNamespaces(LanguageElement element) { return GetNamespaces(element, false); }
		public LanguageElementCollection GetNamespaces(LanguageElement element, bool findRecursive) { return Collect(element, findRecursive, e => e is Namespace); }
		public LanguageElementCollection GetTypesOrNamespaces(LanguageElement element) { return GetTypesOrNamespaces(element, false); }
		public LanguageElementCollection GetTypesOrNamespaces(LanguageElement element, bool findRecursive) { return Collect(element, findRecursive, e => e is Namespace || IsType(e)); }
		public LanguageElementCollection GetMembers(LanguageElement element) { return GetMembers(element, false); }
		/// <summary>
		/// Elements that pass IsType are taken out, so nested types are not returned among a type's
		/// members.
		/// </summary>
		public LanguageElementCollection GetMembers(LanguageElement element, bool findRecursive) { return Collect(element, findRecursive, e => e is Member && !IsType(e)); }

		/// <summary>
		/// Takes the first match from FindElements, which compares names with ==, so the match is
		/// exact and case-sensitive. Returns null when nothing matches.
		/// </summary>
		public LanguageElement FindElement(LanguageElementCollection elements, string name) {
			LanguageElementCollection found = FindElements(elements, name);
			return found.Count > 0 ? found[0] : null;
		}
		/// <summary>
		/// A null list gives an empty collection, not null.
		/// </summary>
		public LanguageElementCollection FindElements(LanguageElementCollection elements, string name) {
			LanguageElementCollection result = new LanguageElementCollection();
			if (elements != null)
				foreach (LanguageElement element in elements)
					if (element.Name == name)
						result.Add(element);
			return result;
		}
		/// <summary>
		/// Returns the first element whose FullName equals fullName exactly, or null.
		/// </summary>
		public LanguageElement FindElementByFullName(LanguageElementCollection elements, string fullName) {
			if (elements != null)
				foreach (LanguageElement element in elements)
					if (element.FullName == fullName)
						return element;
			return null;
		}
		public LanguageElement FindMember(LanguageElement element, string name) { return FindElement(GetMembers(element), name); }
		public LanguageElementCollection FindMembers(LanguageElement element, string name) { return FindElements(GetMembers(element), name); }

		public ITypeElement FindType(string typeName) {
			// Resolution starts at the active solution. The result is null with no solution, or
			// when the resolver returns something that is not an ITypeElement.
			return _ActiveSolution == null ? null : ParserServices.SourceTreeResolver.ResolveType(_ActiveSolution, typeName) as ITypeElement;
		}
		public ITypeElement FindType(string typeToFind, LanguageElement startNode) {
			// A null startNode falls back to the active solution.
			return ParserServices.SourceTreeResolver.ResolveType(startNode ?? (LanguageElement)_ActiveSolution, typeToFind) as ITypeElement;
		}
		public LanguageElement FindTypeOrNamespace(LanguageElement element, string name) { return FindTypeOrNamespace(element, name, false); }
		public LanguageElement FindTypeOrNamespace(LanguageElement element, string name, bool recursive) {
			LanguageElementCollection candidates = GetTypesOrNamespaces(element, recursive);
			// A full-name match wins over a short-name match. With both a namespace N and a type
			// whose Name is "N", "N" returns whichever has FullName "N" first.
			return FindElementByFullName(candidates, name) ?? FindElement(candidates, name);
		}
		/// <summary>A location is a dotted path of names (Namespace.Type.Member).</summary>
		public LanguageElement FindElementByLocation(LanguageElementCollection elements, string location) {
			// Only the first part is looked up in the list; each later part is searched among the
			// children of the previous hit. For "N.T.M", N comes from elements, T from N's
			// children and M from T's children, and any miss gives null.
			if (string.IsNullOrEmpty(location) || elements == null) return null;
			string[] parts = location.Split('.');
			LanguageElement current = FindElement(elements, parts[0]);
			for (int i = 1; current != null && i < parts.Length; i++)
				current = current.FindChildByName(parts[i]);
			return current;
		}
		/// <summary>
		/// The list holds namespaces of every depth, so the first part may name a nested namespace.
		/// </summary>
		public Namespace FindNamespaceByLocation(LanguageElement element, string location) { return FindElementByLocation(GetNamespaces(element, true), location) as Namespace; }
		public LanguageElement FindTypeOrNamespaceByLocation(LanguageElement element, string location) { return FindElementByLocation(GetTypesOrNamespaces(element, true), location); }
		public CommentCollection GetComments(CodeElement element) {
			CommentCollection result = new CommentCollection();
			// Gathers Comment nodes at any depth below element.
			if (element != null)
				foreach (LanguageElement child in element.AllDescendants())
					if (child is Comment)
						result.Add((Comment)child);
			return result;
		}
		/// <summary>The outermost expression below element that lies inside range.</summary>
		public Expression GetExpressionInRange(LanguageElement element, SourceRange range) {
			if (element == null) return null;
			// Returns the first Expression in AllDescendants order whose whole range lies inside
			// range, not one that merely overlaps it.
			foreach (LanguageElement child in element.AllDescendants())
				if (child is Expression && range.Contains(child.Range))
					return (Expression)child;
			return null;
		}
		public IElement GetDeclaration(IElement element) { return ParserServices.SourceTreeResolver.GetDeclaration(element); }
		/// <summary>
		/// The restore flag is ignored; the one-argument overload does the work.
		/// </summary>
		public IElement GetDeclaration(IElement element, bool restore) { return GetDeclaration(element); }
		public IElement GetDeclaration(IElement start, string identifier) {
			// FindDeclaration exists only on the concrete SourceTreeResolver, so any other
			// resolver implementation gives null here.
			SourceTreeResolver resolver = ParserServices.SourceTreeResolver as SourceTreeResolver;
			return resolver == null ? null : resolver.FindDeclaration(start, identifier);
		}
		public IElement GetDeclaration(IElement start, string identifier, bool restore) { return GetDeclaration(start, identifier); }
		public ITypeElement[] GetBaseTypes(ITypeElement element) { return ParserServices.SourceTreeResolver.ResolveBaseTypes(element); }
		public ITypeElement[] GetAllBaseTypes(ITypeElement element) { return ParserServices.SourceTreeResolver.ResolveAllBaseTypes(element); }

		/// <summary>
		/// Gives "Debug" for every project.
		/// </summary>
		public string GetProjectConfigurationName(ProjectElement project) { return "Debug"; }
		public string StripNamespace(string typeFullName) {
			// Keeps the text after the last dot, so "System.String" gives "String". A name without
			// a dot, or null, comes back unchanged.
			int dot = (typeFullName ?? string.Empty).LastIndexOf('.');
			return dot < 0 ? typeFullName : typeFullName.Substring(dot + 1);
		}
		/// <summary>The type name without a namespace that a using directive or an enclosing namespace makes visible at the point.</summary>
		public string StripNamespace(SourceFile targetFile, SourcePoint targetPoint, string fullTypeName) {
			if (targetFile == null || string.IsNullOrEmpty(fullTypeName)) return fullTypeName;
			List<string> visible = new List<string>();
			// Collects every non-alias using directive anywhere in the file, plus the full name of
			// each namespace whose range contains targetPoint.
			foreach (LanguageElement element in targetFile.AllDescendants()) {
				NamespaceReference reference = element as NamespaceReference;
				if (reference != null && !reference.IsAlias)
					visible.Add(reference.Name);
				Namespace ns = element as Namespace;
				if (ns != null && ns.Range.Contains(targetPoint))
					visible.Add(ns.FullName);
			}
			// The first visible prefix wins. The remainder must contain no further dot: with
			// "using System.Collections;", "System.Collections.ArrayList" gives "ArrayList", but
			// "System.Collections.Generic.List" stays whole.
			foreach (string name in visible)
				if (fullTypeName.StartsWith(name + ".") && fullTypeName.IndexOf('.', name.Length + 1) < 0)
					return fullTypeName.Substring(name.Length + 1);
			return fullTypeName;
		}
		public string StripNamespace(SourceFile targetFile, ITypeElement typeElement, bool checkForBuiltInType) {
			// A null type gives an empty string, not null.
			if (typeElement == null) return string.Empty;
			// Built-in types come back as the language's simple name, and no using directive is
			// consulted.
			if (checkForBuiltInType && ParserServices.LanguageService.IsBuiltInType(typeElement.FullName))
				return ParserServices.LanguageService.GetSimpleTypeName(typeElement.FullName);
			// With no file, the point is irrelevant, because the overload above returns the full
			// name at once for a null file.
			return StripNamespace(targetFile, targetFile == null ? SourcePoint.Empty : targetFile.Range.Start, typeElement.FullName);
		}
		/// <summary>
		/// Returns a new empty collection on every call.
		/// </summary>
		public StringCollection GetAspImportedNamespaces(ProjectElement project) { return new StringCollection(); }
		public SourceFileBuildAction GetBuildAction(SourceFile fileNode) { return fileNode == null ? SourceFileBuildAction.None : fileNode.BuildAction; }

		// settings storages belong to the host (Visual Studio's settings); this service has none
		public Common.IDecoupledStorage GetStorage(SolutionElement solution, string page) { return null; }
		/// <summary>
		/// Every overload returns null, so callers must cope with having no storage.
		/// </summary>
		public Common.IDecoupledStorage GetStorage(SolutionElement solution, string category, string page) { return null; }
		public Common.IDecoupledStorage GetStorage(ProjectElement project, string page) { return null; }
		public Common.IDecoupledStorage GetStorage(ProjectElement project, string category, string page) { return null; }
		public Common.IDecoupledStorage GetStorage(string category, string page) { return null; }
		/// <summary>
		/// No element counts as inside a macro call.
		/// </summary>
		public bool InMacroCall(LanguageElement element) { return false; }

		// notifications of the host's caches, to whoever listens
		public event EventHandler FarCacheChanged;
		/// <summary>
		/// Raises the event with this service as sender; when nothing is subscribed, nothing
		/// happens.
		/// </summary>
		public void OnFarCacheChanged() { if (FarCacheChanged != null) FarCacheChanged(this, EventArgs.Empty); }
		/// <summary>
		/// The cache and file notifications below have empty bodies and change no state.
		/// </summary>
		public void ReloadProjectDefines(ProjectElement project) { }
		public void OnFarCacheInSync() { }
		public void OnAfterCacheElementUpdate(ProjectElement project, string fileName) { }
		public void OnBeforeCacheElementUpdate(ProjectElement project, string fileName) { }
		public void OnProjectItemLoaded(ProjectElement project, string fileName) { }
		public void OnProjectItemParsed(ProjectElement project, string fileName) { }
		public void OnAfterPreprocessMacro(string fileName, IDocument document, LanguageElement aElement) { }
		public void OnFileChanged(string filePath) { }
		/// <summary>
		/// Postponed parsing is never used.
		/// </summary>
		public bool UsePostponedParsing { get { return false; } }
	}
}
