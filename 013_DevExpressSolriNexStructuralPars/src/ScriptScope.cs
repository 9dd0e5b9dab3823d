/*
 * Builds a tree of nested scopes over a parsed element tree and indexes the names declared
 * directly in each scope. The constructor walks the element's descendants. Local declarations,
 * `this`-qualified assignment targets and object-initializer members go into three dictionaries
 * keyed by name. A descendant that is itself a scope element gets its own child ScriptScope, which
 * indexes that subtree instead of the parent. Lookups return array copies of the stored lists, and
 * Clear tears the tree down recursively. The static ScriptScopeModel helpers decide how each
 * element is classified.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.SolriNex.StructuralParser {
    class ScriptScope {
        ScriptScope _Parent;
        IElement _ScopeElement;
        /// <summary>
        /// Keyed by the name of the left side of `this.name = ...` assignments, as found by
        /// ScriptScopeModel.GetAssignmentLeftSide.
        /// </summary>
        Dictionary<string, List<IElement>> _ContextDeclarations;
        Dictionary<string, List<IElement>> _LocalDeclarations;
        Dictionary<string, List<IElement>> _PropertyDeclarations;
        /// <summary>
        /// Child scopes, one per scope element met while walking this scope's subtree; each is
        /// linked back through SetParent.
        /// </summary>
        List<ScriptScope> _NestedScopes; 

        public ScriptScope(IElement element) {
            _ScopeElement = element;
            _LocalDeclarations = new Dictionary<string, List<IElement>>();
            _ContextDeclarations = new Dictionary<string, List<IElement>>();
            _PropertyDeclarations = new Dictionary<string, List<IElement>>();
            _NestedScopes = new List<ScriptScope>();

            // Indexing is eager: the whole subtree, including all nested scopes, is built before
            // the constructor returns, so the scope reflects the element tree at construction
            // time.
            ProcessChildren(element);
        }

        /// <summary>
        /// Recursion stops at scope elements, so names declared inside a nested function or object
        /// literal are indexed only in that nested scope.
        /// </summary>
        void ProcessChildren(IElement element) {
            if (element == null)
                return;

            foreach (IElement child in element.Children) {
                if (ScriptScopeModel.IsLocalDeclaration(child))
                    RegisterLocalDeclaration(child);
                else if (ScriptScopeModel.IsContextDeclaration(child))
                    RegisterContextDeclaration(child);
                else if (ScriptScopeModel.IsProperty(child))
                    RegisterProperty(child);

                // This check is independent of the one above, so a method element is registered as
                // a local declaration of the current scope and also opens its own nested scope.
                if (ScriptScopeModel.IsScopeElement(child))
                    RegisterScope(child);
                else
                    ProcessChildren(child);
            }
        }

        void SetParent(ScriptScope scope) {
            _Parent = scope;
        }

        /// <summary>
        /// The nested scope is fully built, recursively, before SetParent runs, so its _Parent is
        /// still null during its own construction.
        /// </summary>
        void RegisterScope(IElement element) {
            ScriptScope nested = new ScriptScope(element);
            _NestedScopes.Add(nested);
            nested.SetParent(this);
        }

        /// <summary>
        /// Keys are taken from GetValuableElement, so an assignment is filed under its left side's
        /// name. Null or unnamed elements are skipped. The same element instance is never added
        /// twice, so a list longer than one means distinct elements share the name.
        /// </summary>
        void AddToDictionary(Dictionary<string, List<IElement>> dictionary, IElement element) {
            if (element == null)
                return;

            IElement registeredElement = ScriptScopeModel.GetValuableElement(element);
            if (registeredElement == null)
                return;

            string name = registeredElement.Name;
            if (String.IsNullOrEmpty(name))
                return;

            List<IElement> list;
            if (!dictionary.TryGetValue(name, out list)) {
                list = new List<IElement>();
                dictionary.Add(name, list);
            }

            if (!list.Contains(registeredElement))
                list.Add(registeredElement);
        }

        void RegisterContextDeclaration(IElement child) {
            IExpression leftPart = ScriptScopeModel.GetAssignmentLeftSide(child);
            AddToDictionary(_ContextDeclarations, leftPart);
        }

        void RegisterLocalDeclaration(IElement child) {
            AddToDictionary(_LocalDeclarations, child);
        }

        void RegisterProperty(IElement child) {
            AddToDictionary(_PropertyDeclarations, child);
        }

        /// <summary>
        /// Returns a fresh empty array for a null dictionary, an empty name, an unknown name or an
        /// empty list; otherwise it returns a copy, so callers cannot alter the stored list.
        /// </summary>
        IElement[] GetCustomDeclarations(Dictionary<string, List<IElement>> list, string name) {
            if (list == null || String.IsNullOrEmpty(name))
                return new IElement[0];

            List<IElement> declarations;
            if (!list.TryGetValue(name, out declarations))
                return new IElement[0];

            if (declarations == null || declarations.Count == 0)
                return new IElement[0];

            return declarations.ToArray();
        }

        /// <summary>
        /// Empties the dictionary in place, so later lookups on a cleared scope return empty
        /// arrays.
        /// </summary>
        void ClearDeclarations(Dictionary<string, List<IElement>> declarations) {
            if (declarations == null)
                return;
            declarations.Clear();
            declarations = null;
        }

        /// <summary>
        /// Clears every child recursively first. Afterwards NestedScopes returns null.
        /// </summary>
        void ClearNestedScopes() {
            if (_NestedScopes == null)
                return;

            foreach (ScriptScope nested in _NestedScopes) {
                if (nested != null)
                    nested.Clear();
            }

            _NestedScopes.Clear();
            _NestedScopes = null;
        }

        /// <summary>
        /// _Parent is left as it is, so ParentScope still works on a cleared scope.
        /// </summary>
        public void Clear() {
            _ScopeElement = null;
            ClearDeclarations(_ContextDeclarations);
            ClearDeclarations(_LocalDeclarations);
            ClearDeclarations(_PropertyDeclarations);
            ClearNestedScopes();
        }

        public IElement[] GetLocalDeclarations(string name) {
            return GetCustomDeclarations(_LocalDeclarations, name);
        }

        /// <summary>
        /// The first entry is the earliest registered, in the order the subtree was walked.
        /// </summary>
        public IElement GetFirstLocalDeclaration(string name) {
            IElement[] list = GetLocalDeclarations(name);
            if (list == null || list.Length == 0)
                return null;
            return list[0];
        }

        public IElement[] GetContextDeclarations(string name) {
            return GetCustomDeclarations(_ContextDeclarations, name);
        }

        public IElement[] GetPropertyDeclarations(string name) {
            return GetCustomDeclarations(_PropertyDeclarations, name);
        }

        /// <summary>
        /// Returns the outermost ancestor, or null when this scope has no parent rather than the
        /// scope itself; for A containing B containing C, C returns A and A returns null.
        /// </summary>
        public ScriptScope GetTopParent() {
            ScriptScope parent = ParentScope;
            if (parent == null)
                return null;

            ScriptScope topMostParent = parent.GetTopParent();
            if (topMostParent != null)
                return topMostParent;

            return parent;
        }

        public IElement ScopeElement {
            get { return _ScopeElement; }
        }

        /// <summary>
        /// The empty string returned when there is no element or file is still used as a dictionary
        /// key by ScriptScopeModel.RegisterScope.
        /// </summary>
        public string FilePath {
            get {
                if (_ScopeElement == null || _ScopeElement.FirstFile == null)
                    return String.Empty;
                return _ScopeElement.FirstFile.Name;
            }
        }

        public TextRange Range {
            get {
                if (_ScopeElement == null)
                    return TextRange.Empty;

                // For an HTML script definition the code range is used rather than FirstRange, so
                // containment tests match the script body.
                if (_ScopeElement is IHtmlScriptDefinition)
                    return ((IHtmlScriptDefinition)_ScopeElement).CodeRange;

                return _ScopeElement.FirstRange;
            }
        }

        public ScriptScope ParentScope {
            get { return _Parent; }
        }

        public IEnumerable<ScriptScope> NestedScopes {
            get { return _NestedScopes; }
        }
    }
}
