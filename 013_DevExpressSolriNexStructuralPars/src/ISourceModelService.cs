/*
 * Contract for querying the parsed source model: it locates types, namespaces, members and
 * declarations within language element trees, resolves base types, gives the active solution and
 * project, strips namespaces from type names, and opens per-solution or per-project storage. Most
 * lookups come in overload pairs in which one version adds a recursion flag, a start node or a
 * restore flag. A group of notification members hidden from IntelliSense lets the host report
 * cache, parse, macro and file-change events.
 */
using System;
using System.ComponentModel;
using System.Collections.Specialized;
namespace DevExpress.SolriNex.StructuralParser {
	public interface ISourceModelService {
		LanguageElementCollection GetTypes(LanguageElement element);
		LanguageElementCollection GetTypes(LanguageElement element, bool findRecursive);

		LanguageElementCollection GetNamespaces(LanguageElement element);
		LanguageElementCollection GetNamespaces(LanguageElement element, bool findRecursive);

		LanguageElementCollection GetTypesOrNamespaces(LanguageElement element);
		LanguageElementCollection GetTypesOrNamespaces(LanguageElement element, bool findRecursive);
		LanguageElementCollection GetMembers(LanguageElement element);
		LanguageElementCollection GetMembers(LanguageElement element, bool findRecursive);

		/// <summary>
		/// Three name lookups over a collection: the first match by short name, the first match by
		/// full name, or every match by name.
		/// </summary>
		LanguageElement FindElement(LanguageElementCollection elements, string name);
		LanguageElement FindElementByFullName(LanguageElementCollection elements, string fullName);
		LanguageElementCollection FindElements(LanguageElementCollection elements, string name);

		LanguageElement FindMember(LanguageElement element, string name);
		LanguageElementCollection FindMembers(LanguageElement element, string name);

		/// <summary>
		/// The one-argument overload takes only the type name, and the second also gives a start
		/// node for the search.
		/// </summary>
		ITypeElement FindType(string typeName);
		ITypeElement FindType(string typeToFind, LanguageElement startNode);

		LanguageElement FindTypeOrNamespace(LanguageElement element, string name);
		LanguageElement FindTypeOrNamespace(LanguageElement element, string name, bool recursive);

		// Find the most nested language element with given location
		LanguageElement FindElementByLocation(LanguageElementCollection elements, string location);
		Namespace FindNamespaceByLocation(LanguageElement element, string location);
		LanguageElement FindTypeOrNamespaceByLocation(LanguageElement element, string location);
		CommentCollection GetComments(CodeElement element);

        Expression GetExpressionInRange(LanguageElement element, SourceRange range);

		/// <summary>
		/// These overloads resolve a declaration either for an element or for an identifier seen
		/// from a start element, each with an optional restore flag.
		/// </summary>
		IElement GetDeclaration(IElement element);
		IElement GetDeclaration(IElement element, bool restore);
		IElement GetDeclaration(IElement start, string identifier);
		IElement GetDeclaration(IElement start, string identifier, bool restore);

		/// <summary>
		/// GetBaseTypes and GetAllBaseTypes both return arrays of type elements for the given type.
		/// </summary>
		ITypeElement[] GetBaseTypes(ITypeElement element);
		ITypeElement[] GetAllBaseTypes(ITypeElement element);

        /// <summary>
        /// Obsolete makes each use of SolutionNode raise a compiler warning that points to
        /// ActiveSolution, and EditorBrowsable Never hides it from IntelliSense in referencing
        /// assemblies.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Obsolete("Use ActiveSolution instead.")]
		SolutionElement SolutionNode { get; }

		SolutionElement ActiveSolution { get; }
		ProjectElement ActiveProject { get; }
		
		string GetProjectConfigurationName(ProjectElement project);
        
		/// <summary>
		/// Three overloads: one for a bare full name, one relative to a position in a file, and one
		/// for a type element with a flag for built-in types.
		/// </summary>
		string StripNamespace(string typeFullName);
        string StripNamespace(SourceFile targetFile, SourcePoint targetPoint, string fullTypeName);
        string StripNamespace(SourceFile targetFile, ITypeElement typeElement, bool checkForBuiltInType);

		StringCollection GetAspImportedNamespaces(ProjectElement project);

		SourceFileBuildAction GetBuildAction(SourceFile fileNode);

		/// <summary>
		/// The storage overloads differ by scope (solution, project or none), and each can add a
		/// category before the page name.
		/// </summary>
		Common.IDecoupledStorage GetStorage(SolutionElement solution, string page);
		Common.IDecoupledStorage GetStorage(SolutionElement solution, string category, string page);
		Common.IDecoupledStorage GetStorage(ProjectElement project, string page);
		Common.IDecoupledStorage GetStorage(ProjectElement project, string category, string page);
		Common.IDecoupledStorage GetStorage(string category, string page);
		/// <summary>
		/// Check if some node lies inside expansion for any macro calls
		/// </summary>
	   	bool InMacroCall(LanguageElement element);

        /// <summary>
        /// Host notification hooks; EditorBrowsable Never keeps them out of IntelliSense for other
        /// assemblies, but they remain public and callable.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnFarCacheChanged();
        [EditorBrowsable(EditorBrowsableState.Never)]
        void ReloadProjectDefines(ProjectElement project);
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnFarCacheInSync();
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnAfterCacheElementUpdate(ProjectElement project, string fileName);
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnBeforeCacheElementUpdate(ProjectElement project, string fileName);
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnProjectItemLoaded(ProjectElement project, string fileName);        
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnProjectItemParsed(ProjectElement project, string fileName);
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnAfterPreprocessMacro(string fileName, IDocument document, LanguageElement aElement);
        [EditorBrowsable(EditorBrowsableState.Never)]
        void OnFileChanged(string filePath);

        [EditorBrowsable(EditorBrowsableState.Never)]
		bool UsePostponedParsing { get; }
	}
}
