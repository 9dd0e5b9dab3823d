/*
 * Finds declarations of the kinds a subclass names that nothing references, and reports each one
 * as dead code. CheckCodeIssues records the check scope in _CheckScope for one pass and asks the
 * subclass for declaration types. GetUnusedDeclarations then walks the element tree through the
 * two CollectUnusedDeclarations overloads, testing every element that passes the type filter.
 * IsUnusedDeclaration first asks the subclass whether the declaration may be checked, then
 * GetReferences looks for references, either from the resolve result's declaration-to-references
 * mapping or by a lite search in a scope. A declaration counts as unused when it has no
 * references, or when its only reference lies inside its own range. Subclasses adjust the search
 * scope, reference filtering, eligibility and issue name through virtual members.
 */
using System;
using System.Windows.Forms;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
    public abstract class UnusedElementIssueSearcher : BaseCodeIssueSearcher
    {
        #region Fields

        /// <summary>
        /// Shared state for one CheckCodeIssues pass. GetReferences reads it to decide whether a
        /// method or property check scope forces a direct search.
        /// </summary>
        private IElement _CheckScope;

        #endregion Fields

        #region Methods

        /// <summary>
        /// Element types handed to ElementTypeFilter. Only elements that pass this filter are
        /// tested.
        /// </summary>
        protected abstract Type[] GetDeclarationTypes();

        private IElement GetDeclarationKey(IElement declaration)
        {
            var project = declaration.Project;
            if (project == null)
                return declaration;

            var cache = project.SourceModel as ProjectSourceModelCache;
            return cache.FindElementInSnapshotStructure(declaration);
        }

        /// <summary>
        /// A null collection ends the branch. This absorbs the null that GetElementChildren returns
        /// when no snapshot cache exists.
        /// </summary>
        private void CollectUnusedDeclarations(IElementCollection list, ReferenceSearcher searcher, ScopeResolveResult resolveResult, SolutionElement solution, IElementCollection elements, ElementTypeFilter filter)
        {
            if (elements == null)
                return;

            int count = elements.Count;
            for (int i = 0; i < count; i++)
                CollectUnusedDeclarations(list, searcher, resolveResult, solution, elements[i], filter);
        }

        /// <summary>
        /// Fake nodes yield an empty collection. A source file inside a project yields the project
        /// cache's snapshot list for that file name instead of its Children. The method returns
        /// null when the project's source model is not a ProjectSourceModelCache.
        /// </summary>
        private IElementCollection GetElementChildren(IElement element)
        {
            if (element.IsFakeNode)
                return new IElementCollection();

            if (!(element is ISourceFile) || element.Project == null)
                return element.Children;

            IProjectElement project = element.Project;
            ProjectSourceModelCache cache = project.SourceModel as ProjectSourceModelCache;
            if (cache == null)
                return null;

            return cache.GetFileSnapshotList(element.Name);
        }

        /// <summary>
        /// The walk is pre-order. It tests the element itself, then always descends into its
        /// children, so matches nested in other matches are still found, for example locals inside
        /// a method. The solution is passed as the scope argument to IsUnusedDeclaration.
        /// </summary>
        private void CollectUnusedDeclarations(IElementCollection list, ReferenceSearcher searcher, ScopeResolveResult resolveResult, SolutionElement solution, IElement element, ElementTypeFilter filter)
        {
            if (element == null)
                return;

            if (filter.Apply(element))
            {
                if (IsUnusedDeclaration(searcher, resolveResult, solution, element))
                    list.Add(element);
            }

            IElementCollection children = GetElementChildren(element);
            CollectUnusedDeclarations(list, searcher, resolveResult, solution, children, filter);
        }

        /// <summary>
        /// The caller runs this only on a non-empty list. With more than one reference it returns
        /// false. Example: a recursive method whose only call sits in its own body has its single
        /// reference's name range inside its declaration range, so the result is true and the
        /// method is counted as unused.
        /// </summary>
        private bool DeclarationContainsSingleReference(IElement declaration, IElementCollection references)
        {
            if (declaration == null)
                return false;

            SourceRange declarationRange = declaration.FirstRange;
            if (declarationRange.IsEmpty)
                return false;

            if (references == null || references.Count > 1)
                return false;

            var reference = references[0];
            SourceRange referenceRange = reference.FirstNameRange;
            if(referenceRange.IsEmpty)
                return false;

            // The file check is needed because ranges from different files can overlap
            // numerically.
            return declarationRange.Contains(referenceRange) && declaration.FirstFile == reference.FirstFile;
        }

        /// <summary>
        /// Returns every file of the parent type when the type spans more than one file; otherwise
        /// it returns null.
        /// </summary>
        private IElementCollection GetPartialTypeScopes(IElement declaration)
        {
            if (declaration == null)
                return null;

            var type = declaration.ParentType;
            if (type == null)
                return null;

            var files = type.Files;
            if (files == null || files.Count <= 1)
                return null;

            var scopes = new IElementCollection();
            foreach (IElement file in files)
                scopes.Add(file);

            return scopes;
        }

        private bool IsRangedScope(IElement scope)
        {
            if (scope == null)
                return false;

            return DevExpress.SolriNex.StructuralParser.ElementFilters.IsMethod(scope) || DevExpress.SolriNex.StructuralParser.ElementFilters.IsProperty(scope);
        }

        /// <summary>
        /// Uses the mapping when a resolve result exists and the check scope is not a method or
        /// property. Otherwise it runs a lite search limited to one hit, since a single reference
        /// is enough to show the declaration is used.
        /// </summary>
        protected IElementCollection GetReferences(ReferenceSearcher searcher, ScopeResolveResult resolveResult, IElement scope, IElement declaration)
        {
            bool isRangedScope = IsRangedScope(_CheckScope);
            scope = GetSearchScope(scope, declaration);

            IElementCollection references = null;
            if (resolveResult != null && !isRangedScope)
            {
                DeclarationReferencesMapping referencesMapping = resolveResult.GetDeclarationReferencesMapping();
                if (referencesMapping != null)
                    references = referencesMapping[declaration];

                references = FilterReferencesByScope(references, declaration, scope);
            }
            else if (scope != null)
            {
                // If the scope is the declaration itself, searching it would find only the
                // declaration, so the search widens to its file.
                if (declaration.FirstNameRange == scope.FirstNameRange)
                    scope = scope.FirstFile;

                references = searcher.FindLiteReferences(scope, declaration, 1);
            }

            // A null or empty result falls back to references inside the other parts of a partial
            // type.
            if (references == null || references.Count == 0)
                references = UnusedElementSearchHelper.GetReferencesInsidePartialType(searcher, declaration);

            return references;
        }

        protected bool IsEventHandler(ScopeResolveResult resolveResult, IMemberElement member)
        {
            if (resolveResult == null)
                return false;

            if (member == null)
                return false;

            // A member that is not a method reaches IsEventHandler as null through the as cast.
            return resolveResult.IsEventHandler(member as IMethodElement);
        }

        protected void AddDeadCode(CheckCodeIssuesEventArgs ea, IElementCollection elements)
        {
            if (elements == null)
                return;

            foreach (IElement element in elements)
                AddDeadCode(ea, element);
        }

        #endregion Methods

        #region Protected

        protected virtual IElement GetSearchScope(IElement scope, IElement declaration)
        {
            return scope;
        }

        protected virtual void AddDeadCode(CheckCodeIssuesEventArgs ea, IElement element)
        {
            ea.AddDeadCode(element.FirstNameRange, GetIssueName(element));
        }

        protected virtual bool IsUnusedDeclaration(ReferenceSearcher searcher, ScopeResolveResult resolveResult, IElement scope, IElement declaration)
        {
            if (declaration == null)
                return false;
            // Eligibility is checked before any reference search, so excluded declarations cost no
            // search.
            if(!CanCheckUnusedDeclaration(resolveResult, declaration))
                return false;

            IElementCollection references = GetReferences(searcher, resolveResult, scope, declaration);
            return references == null || references.Count == 0 || DeclarationContainsSingleReference(declaration, references);
        }

        protected virtual IElementCollection FilterReferencesByScope(IElementCollection references,  IElement declaration, IElement scope)
        {
            return references;
        }

        /// <summary>
        /// One filter, one searcher and one resolve result are built per pass and shared by the
        /// whole tree walk.
        /// </summary>
        protected virtual IElementCollection GetUnusedDeclarations(CheckCodeIssuesEventArgs ea, IElement scope, Type[] types)
        {
            SolutionElement solution = scope.Solution as SolutionElement;

            var filter = new ElementTypeFilter(types);
            ReferenceSearcher searcher = new ReferenceSearcher();
            IElementCollection list = new IElementCollection();
            ScopeResolveResult resolveResult = ea.ResolveScope();
            CollectUnusedDeclarations(list, searcher, resolveResult, solution, scope, filter);
            return list;
        }

        protected virtual string IssueName
        {
            get { return "Unused declaration"; }
        }

        protected virtual string GetIssueName(IElement element)
        {
            return IssueName;
        }

        protected virtual bool CanCheckUnusedDeclaration(IElement declaration)
        {
            return true;
        }

        /// <summary>
        /// By default the resolve-aware overload delegates to the simpler one, so a subclass can
        /// override whichever overload it needs.
        /// </summary>
        protected virtual bool CanCheckUnusedDeclaration(ScopeResolveResult resolveResult, IElement declaration)
        {
            return CanCheckUnusedDeclaration(declaration);
        }

        #endregion Protected
        #region CheckCodeIssues

        public override void CheckCodeIssues(CheckCodeIssuesEventArgs ea)
        {
            IElement scope = ea.Scope;
            if (scope == null)
                return;

            _CheckScope = scope;
            try
            {
                IElementCollection elements = GetUnusedDeclarations(ea, scope, GetDeclarationTypes());
                AddDeadCode(ea, elements);
            }
            finally
            {
                // Clearing in finally keeps a stale scope from reaching a later pass, even when
                // the search throws.
                _CheckScope = null;
            }
        }
        #endregion
    }
}
