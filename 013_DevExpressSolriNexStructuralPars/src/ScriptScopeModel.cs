/*
 * Keeps one lazily created registry of ScriptScope trees, grouped by file path, and answers
 * name-resolution questions about JavaScript code. RegisterScript builds a tree for one script
 * definition and files it under its path, and Clear(filePath) tears down every tree of that file.
 * Most queries first map an element to the innermost registered scope whose Range contains its
 * name range. They then look names up in this order: up the parent chain, then the root scopes of
 * the same file, then the root scopes of every registered file. The static classifiers here are
 * also what ScriptScope uses while indexing, so changing them changes what gets registered.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.SolriNex.StructuralParser {
    public class ScriptScopeModel {
        /// <summary>
        /// Uses the default string comparer, so paths are matched case-sensitively here, unlike in
        /// ScopesAreEqual.
        /// </summary>
        Dictionary<string, List<ScriptScope>> _Scopes;
        /// <summary>
        /// Created once through the double-checked lock in Instance.
        /// </summary>
        static ScriptScopeModel _Instance;
        static object _InstanceLock = new object();

        private ScriptScopeModel() {
            _Scopes = new Dictionary<string, List<ScriptScope>>();
        }

        /// <summary>
        /// Returns null when nothing is registered for the path.
        /// </summary>
        ScriptScope LocateScope(string filePath, TextRange range) {
            List<ScriptScope> scopesInFile;
            if (!_Scopes.TryGetValue(filePath, out scopesInFile))
                return null;

            return LocateScope(scopesInFile, range);
        }

        /// <summary>
        /// Locates by the element's name range, not its full range.
        /// </summary>
        ScriptScope LocateScope(IElement element) {
            if (element == null || element.FirstFile == null)
                return null;

            return LocateScope(element.FirstFile.Name, element.FirstNameRange);
        }

        /// <summary>
        /// Depth-first. The first sibling whose Range contains both ends of the range is taken, and
        /// the search descends into its children; the deepest match wins. For a name inside a
        /// function inside a script, the script matches, then the function matches, and the
        /// function is returned when none of its children match. An empty range or a null list (a
        /// cleared scope) gives null.
        /// </summary>
        ScriptScope LocateScope(IEnumerable<ScriptScope> scopes, TextRange range) {
            if (scopes == null || range.IsEmpty)
                return null;

            foreach (ScriptScope scope in scopes) {
                if (scope == null)
                    continue;

                if (!scope.Range.Contains(range.Start))
                    continue;

                if (!scope.Range.Contains(range.End))
                    continue;

                ScriptScope child = LocateScope(scope.NestedScopes, range);
                return child != null ? child : scope;
            }

            return null;
        }

        /// <summary>
        /// Non-root scopes yield their own element. A root script scope yields the file element,
        /// except when the file extension maps to JavaScript, where it yields null. For example, a
        /// root script in an .html file gives the file, and one in a .js file gives null.
        /// </summary>
        IElement GetScopeElement(ScriptScope scope) {
            if (scope == null)
                return null;

            IElement scopeElement = scope.ScopeElement;
            if (scopeElement == null || !IsRootScope(scope))
                return scopeElement;

            string extension = System.IO.Path.GetExtension(scope.FilePath);
            string language = ParserServices.LanguageService.GetLanguageID(extension);
            if (ParserServices.LanguageService.IsJavaScriptLanguage(language))
                return null;

            return scopeElement.FirstFile;
        }

        /// <summary>
        /// Walks outward from the given scope and stops at the first scope with a local declaration
        /// of the name. When nothing is found, parent ends as null and the out element is null.
        /// </summary>
        IElement TakeDeclarationFromScopeParents(ScriptScope scope, string name, out IElement scriptScope) {
            scriptScope = null;
            if (scope == null || String.IsNullOrEmpty(name))
                return null;

            IElement declaration = null;
            ScriptScope parent = scope;
            while(parent != null) {
                declaration = parent.GetFirstLocalDeclaration(name);
                if (declaration != null)
                    break;

                parent = parent.ParentScope;
            }

            scriptScope = GetScopeElement(parent);
            return declaration;
        }

        /// <summary>
        /// Scans the file's root scopes in registration order; the first one that declares the name
        /// wins.
        /// </summary>
        IElement TakeDeclarationFromFileScopesRoot(string filePath, string name, out IElement scriptScope) {
            scriptScope = null;
            if (String.IsNullOrEmpty(filePath) || String.IsNullOrEmpty(name))
                return null;

            List<ScriptScope> fileScopes;
            if (!_Scopes.TryGetValue(filePath, out fileScopes))
                return null;

            ScriptScope targetScope = null;
            IElement result = null;
            for (int i = 0; i < fileScopes.Count; i++) {
                ScriptScope scope = fileScopes[i];
                if (scope == null)
                    continue;

                IElement declaration = scope.GetFirstLocalDeclaration(name);
                if (declaration == null)
                    continue;

                result = declaration;
                targetScope = scope;
                break;
            }

            scriptScope = GetScopeElement(targetScope);
            return result;
        }

        /// <summary>
        /// The first file with a match wins. Which file that is depends on the dictionary's
        /// enumeration order, which callers should not rely on.
        /// </summary>
        IElement TakeDeclarationFromModelScopesRoot(string name, out IElement scriptScope) {
            scriptScope = null;

            foreach (string path in _Scopes.Keys) {
                IElement scope;
                IElement result = TakeDeclarationFromFileScopesRoot(path, name, out scope);
                if (result == null)
                    continue;

                scriptScope = scope;
                return result;
            }

            return null;
        }

        /// <summary>
        /// Expects a non-null scope. The same file is tried first, then all files, which scans that
        /// file again.
        /// </summary>
        IElement TakeDeclarationFromScopesRoot(ScriptScope scope, string name, out IElement scriptScope) {
            scriptScope = null;

            IElement declaration = TakeDeclarationFromFileScopesRoot(scope.FilePath, name, out scriptScope);
            if (declaration != null)
                return declaration;

            return TakeDeclarationFromModelScopesRoot(name, out scriptScope);
        }

        /// <summary>
        /// A scope counts as root only when its element is an HTML script definition and that exact
        /// instance is in its file's list.
        /// </summary>
        bool IsRootScope(ScriptScope scope) {
            if (scope == null || String.IsNullOrEmpty(scope.FilePath))
                return false;

            if (scope.ScopeElement == null || !(scope.ScopeElement is IHtmlScriptDefinition))
                return false;

            List<ScriptScope> fileScopes;
            if (!_Scopes.TryGetValue(scope.FilePath, out fileScopes))
                return false;

            foreach (ScriptScope fileScope in fileScopes) {
                if (fileScope == scope)
                    return true;
            }

            return false;
        }

        /// <summary>
        /// The enclosing-scope chain takes priority; registry-wide roots are only a fallback.
        /// </summary>
        IElement TakeDeclarationFromScopesTree(ScriptScope scope, string name, out IElement scriptScope) {
            IElement localDeclaration = TakeDeclarationFromScopeParents(scope, name, out scriptScope);
            if (localDeclaration != null)
                return localDeclaration;

            return TakeDeclarationFromScopesRoot(scope, name, out scriptScope);
        }

        /// <summary>
        /// Finds the element at the start of the range through the project's source model. It gives
        /// null when the file has no ProjectElement or source model.
        /// </summary>
        IElement LocateElement(FileSourceRange fileRange) {
            if (fileRange == null || fileRange.File == null)
                return null;

            ProjectElement project = fileRange.File.Project as ProjectElement;
            if (project == null || project.SourceModel == null)
                return null;

            return project.SourceModel.GetElementAtPoint(fileRange.File, fileRange.Range.Start);
        }

        /// <summary>
        /// Any reference with a source other than `this` is complex; `this.x` is complex only when
        /// the located scope is a method. Examples: `obj.x` gives true, `this.x` inside a function
        /// gives true, `this.x` at script level gives false, and plain `x` (no source) gives false.
        /// </summary>
        bool IsComplexExpression(IElement valuable, ScriptScope scriptScope) {
            IReferenceExpression reference = valuable as IReferenceExpression;
            if (reference == null || (reference.Source == null))
                return false;

            if (reference.Source is IThisReferenceExpression) {
                if (scriptScope != null && scriptScope.ScopeElement is IMethodElement)
                    return true;
                return false;
            }

            return true;
        }

        /// <summary>
        /// Adds the scope under its path, creating the list on first use; the same instance is not
        /// added twice.
        /// </summary>
        void RegisterScope(ScriptScope scope) {
            if (scope == null)
                return;

            string filePath = scope.FilePath;
            List<ScriptScope> scriptScopes;
            if (!_Scopes.TryGetValue(filePath, out scriptScopes)) {
                scriptScopes = new List<ScriptScope>();
                _Scopes.Add(filePath, scriptScopes);
            }

            if (!scriptScopes.Contains(scope))
                scriptScopes.Add(scope);
        }

        /// <summary>
        /// Scopes are equal when paths match ignoring case and ranges are equal, so two separate
        /// instances over the same range count as the same scope.
        /// </summary>
        bool ScopesAreEqual(ScriptScope first, ScriptScope second) {
            if (first == null || second == null)
                return false;

            return String.Compare(first.FilePath, second.FilePath, true) == 0 && first.Range == second.Range;
        }

        /// <summary>
        /// Unlike GetAssignmentLeftSide, this returns any left side, whatever its expression type.
        /// </summary>
        IExpression GetLeftSide(IElement element) {
            if (element == null)
                return null;

            if (element is IAssignmentExpression)
                return ((IAssignmentExpression)element).LeftSide;

            if (element is IAssignmentStatement)
                return ((IAssignmentStatement)element).LeftSide;

            return null;
        }

        bool HasThisQualifier(IExpression expr) {
            IQualifiedElementReferenceExpression qualified = expr as IQualifiedElementReferenceExpression;
            return qualified != null && qualified.Source is IThisReferenceExpression;
        }

        /// <summary>
        /// An assignment expression yields its left side only when it is an
        /// IElementReferenceExpression, otherwise null. An assignment statement yields its left
        /// side unfiltered.
        /// </summary>
        internal static IExpression GetAssignmentLeftSide(IElement element) {
            if (!(element is IAssignmentExpression) && !(element is IAssignmentStatement))
                return null;

            IAssignmentExpression expression = element as IAssignmentExpression;
            if (expression != null)
                return expression.LeftSide as IElementReferenceExpression;

            return ((IAssignmentStatement)element).LeftSide;
        }

        /// <summary>
        /// Locals are local variable statements, fields, methods, anonymous methods and parameters,
        /// plus a type reference sitting directly under a catch or finally statement.
        /// </summary>
        internal static bool IsLocalDeclaration(IElement element) {
            if (element == null)
                return false;

            if ((element is IVariableDeclarationStatement) && ((IVariableDeclarationStatement)element).IsLocal)
                return true;

            if (element is IFieldElement)
                return true;

            if (element is IMethodElement)
                return true;

            if (element is IAnonymousMethodExpression)
                return true;

            if (element is IParameterElement)
                return true;

            if (element is ITypeReferenceExpression && element.Parent != null && (element.Parent is ICatchStatement || element.Parent is IFinallyStatement))
                return true;

            return false;
        }

        /// <summary>
        /// Matches assignments whose left side is `this.name`.
        /// </summary>
        internal static bool IsContextDeclaration(IElement element) {
            if (!(element is IAssignmentExpression) && !(element is IAssignmentStatement))
                return false;

            IExpression left = GetAssignmentLeftSide(element);
            if (left == null)
                return false;

            return left is IQualifiedElementReferenceExpression && ((IQualifiedElementReferenceExpression)left).Source is IThisReferenceExpression;
        }

        /// <summary>
        /// Matches members written directly inside an object literal. Because object initializers
        /// are scope elements, duplicate properties are detected per literal.
        /// </summary>
        internal static bool IsProperty(IElement element) {
            return element is IMemberInitializerExpression && element.Parent != null && element.Parent is IObjectInitializerExpression;
        }

        /// <summary>
        /// Each script definition becomes its own root, so a file with several scripts has several
        /// roots.
        /// </summary>
        internal void RegisterScript(IHtmlScriptDefinition script) {
            if (script == null)
                return;
            ScriptScope scriptScope = new ScriptScope(script);
            RegisterScope(scriptScope);
        }

        /// <summary>
        /// After this, elements of the file are not located again until their scripts are
        /// registered again.
        /// </summary>
        internal void Clear(string filePath) {
            if (String.IsNullOrEmpty(filePath))
                return;

            List<ScriptScope> scopesInfile;
            if (!_Scopes.TryGetValue(filePath, out scopesInfile))
                return;

            foreach (ScriptScope scope in scopesInfile) {
                scope.Clear();
            }

            _Scopes.Remove(filePath);
        }

        /// <summary>
        /// Scope elements open a nested ScriptScope: functions, anonymous functions, object
        /// literals, script definitions and JavaScript source files.
        /// </summary>
        public static bool IsScopeElement(IElement element) {
            if (element == null)
                return false;

            if (element is IMethodElement)
                return true;

            if (element is IAnonymousMethodExpression)
                return true;

            if (element is IObjectInitializerExpression)
                return true;

            if (element is IHtmlScriptDefinition)
                return true;

            if (SourceModelUtils.IsJavaScriptFile(element as SourceFile))
                return true;

            return false;
        }

        public static bool IsGlobalScopeElement(IElement element) {
            if (element == null)
                return false;

            if (element is IHtmlScriptDefinition)
                return true;

            if (SourceModelUtils.IsJavaScriptFile(element as SourceFile))
                return true;

            return false;
        }

        /// <summary>
        /// True only when the direct parent is a JavaScript file or a script definition.
        /// </summary>
        public static bool InGlobalContext(IElement element) {
            if (element == null || element.Parent == null)
                return false;

            IElement parent = element.Parent;
            SourceFile file = parent as SourceFile;
            if (file != null && SourceModelUtils.IsJavaScriptFile(file))
                return true;

            IHtmlScriptDefinition script = parent as IHtmlScriptDefinition;
            if (script != null)
                return true;

            return false;
        }

        /// <summary>
        /// Returns the element of the innermost registered scope, or null when the element's file
        /// is not registered.
        /// </summary>
        public IElement GetScope(IElement element) {
            ScriptScope scriptScope = LocateScope(element);
            if (scriptScope == null)
                return null;

            return scriptScope.ScopeElement;
        }

        /// <summary>
        /// Resolves by the valuable element's name, so for an assignment the name of its left side
        /// is used.
        /// </summary>
        public IElement GetNearestLocalDeclaration(IElement element, out IElement scope) {
            scope = null;
            if (element == null)
                return null;

            IElement name = GetValuableElement(element);
            if (name == null)
                return null;

            return GetNearestLocalDeclaration(name, name.Name, out scope);
        }

        public IElement GetNearestLocalDeclaration(IElement element, string name, out IElement scope) {
            scope = null;
            if (element == null)
                return null;

            // The scope is located from the valuable element's name range. Complex references are
            // resolved against all root scopes; everything else goes through the scope tree.
            IElement valuable = GetValuableElement(element);
            if (valuable == null || valuable.FirstFile == null)
                return null;

            ScriptScope scriptScope = LocateScope(valuable.FirstFile.Name, valuable.FirstNameRange);
            if (scriptScope == null)
                return null;

            if (IsComplexExpression(valuable, scriptScope))
                return TakeDeclarationFromModelScopesRoot(valuable.Name, out scope);

            return TakeDeclarationFromScopesTree(scriptScope, valuable.Name, out scope);
        }

        /// <summary>
        /// Statement-scope declarations are excluded, both as the input and among the matches. The
        /// result is true when more than one remaining declaration of the name exists in the same
        /// scope, for example two `var x` statements in one function.
        /// </summary>
        public bool HasDuplicateLocalDeclaration(ILocalDeclaration local) {
            if (local == null || !IsLocalDeclaration(local))
                return false;

            if (LiteModelUtils.IsStatementScopeDeclaration(local))
                return false;

            ScriptScope scriptScope = LocateScope(local.FirstFile.Name, local.FirstNameRange);
            if (scriptScope == null)
                return false;

            IElement[] declarations = scriptScope.GetLocalDeclarations(local.Name);
            if (declarations == null)
                return false;

            List<IElement> excludeStatementScopeDeclarations = new List<IElement>();
            foreach (IElement item in declarations) {
                if (item == null || LiteModelUtils.IsStatementScopeDeclaration(item))
                    continue;
                excludeStatementScopeDeclarations.Add(item);
            }

            return excludeStatementScopeDeclarations != null && excludeStatementScopeDeclarations.Count > 1;
        }

        /// <summary>
        /// True when at least two distinct member initializers of the same object literal share the
        /// name.
        /// </summary>
        public bool HasDuplicatePropertyDeclaration(IMemberInitializerExpression property) {
            if (property == null)
                return false;

            ScriptScope scriptScope = LocateScope(property.FirstFile.Name, property.FirstNameRange);
            if (scriptScope == null)
                return false;

            IElement[] declarations = scriptScope.GetPropertyDeclarations(property.Name);
            return declarations != null && declarations.Length > 1;
        }

        /// <summary>
        /// A statement-scope declaration returns just itself. Otherwise the result holds every
        /// non-statement-scope local of that name in the same scope, the input included.
        /// </summary>
        public ILocalDeclaration[] GetEqualLocalDeclarations(ILocalDeclaration declaration) {
            if (declaration == null || !IsLocalDeclaration(declaration))
                return new ILocalDeclaration[0];

            if (LiteModelUtils.IsStatementScopeDeclaration(declaration))
                return new ILocalDeclaration[] { declaration };

            if (declaration.FirstFile == null)
                return new ILocalDeclaration[0];

            ScriptScope scriptScope = LocateScope(declaration.FirstFile.Name, declaration.FirstNameRange);
            if (scriptScope == null)
                return new ILocalDeclaration[0];

            IElement[] declarations = scriptScope.GetLocalDeclarations(declaration.Name);
            if (declarations == null || declarations.Length == 0)
                return new ILocalDeclaration[0];

            List<ILocalDeclaration> list = new List<ILocalDeclaration>();
            ILocalDeclaration convertedItem;
            foreach (IElement item in declarations) {
                convertedItem = item as ILocalDeclaration;
                if (convertedItem == null || LiteModelUtils.IsStatementScopeDeclaration(convertedItem))
                    continue;

                list.Add(convertedItem);
            }
            return list.ToArray();
        }

        /// <summary>
        /// Searches only enclosing scopes, not the declaration's own scope; any local of the same
        /// name there counts.
        /// </summary>
        public bool HidesOuterLocalDeclaration(ILocalDeclaration declaration) {
            if (declaration == null || !IsLocalDeclaration(declaration))
                return false;

            ScriptScope scriptScope = LocateScope(declaration);
            if (scriptScope == null)
                return false;

            ScriptScope parent = scriptScope.ParentScope;
            while (parent != null) {
                IElement[] declarations = parent.GetLocalDeclarations(declaration.Name);
                if (declarations != null && declarations.Length > 0)
                    return true;

                parent = parent.ParentScope;
            }

            return false;
        }

        /// <summary>
        /// Uses the innermost located scope of the element, so the element counts as inside an
        /// inner function when that scope is one.
        /// </summary>
        public bool InInnerFunction(IElement element) {
            if (element == null)
                return false;

            IElement scope = GetScope(element);
            if (scope == null)
                return false;

            return IsInnerFunction(scope);
        }

        /// <summary>
        /// A named function is inner when nested in another function. An anonymous function is
        /// inner unless it is an object-literal member value or is assigned to `this.x`; when its
        /// parent is no assignment, the left side is null and it counts as inner.
        /// </summary>
        public bool IsInnerFunction(IElement element) {
            if (element == null || element.Parent == null)
                return false;

            IElement parent = element.Parent;
            if (element is IMethodElement)
                return parent is IAnonymousMethodExpression || parent is IMethodElement;

            if (element is IAnonymousMethodExpression) {
                if (parent is IMemberInitializerExpression)
                    return false;

                IExpression left = GetLeftSide(parent);
                return left == null || !HasThisQualifier(left);
            }

            return false;
        }

        /// <summary>
        /// Only handles `this.name`. The search starts from the parent of the expression's own
        /// scope, so an assignment in the same function is never returned; the first context
        /// declaration found going outward wins.
        /// </summary>
        public IElement GetNearestContextDeclarationInOuterScope(IQualifiedElementReferenceExpression expression) {
            if (expression == null)
                return null;

            IThisReferenceExpression source = expression.Source as IThisReferenceExpression;
            if (source == null)
                return null;

            ScriptScope scriptScope = LocateScope(expression);
            if (scriptScope == null || scriptScope.ParentScope == null)
                return null;

            scriptScope = scriptScope.ParentScope;
            while (scriptScope != null) {
                IElement[] declarations = scriptScope.GetContextDeclarations(expression.Name);
                if (declarations != null && declarations.Length > 0)
                    return declarations[0];

                scriptScope = scriptScope.ParentScope;
            }

            return null;
        }

        /// <summary>
        /// False when either element cannot be located.
        /// </summary>
        public bool HasSameScope(IElement first, IElement second) {
            if (first == null || second == null)
                return false;

            ScriptScope firstScope = LocateScope(first);
            ScriptScope secondScope = LocateScope(second);
            return ScopesAreEqual(firstScope, secondScope);
        }

        /// <summary>
        /// Resolves the declaration, searches its references within the declaring scope, and keeps
        /// only those that define a value.
        /// </summary>
        public IElementCollection GetDeclarationCandidates(IElement element) {
            if (element == null)
                return new IElementCollection();

            IElement scope;
            IElement decl = GetNearestLocalDeclaration(element, out scope);
            // No scope also results when the declaration sits in a root scope of a .js file,
            // because GetScopeElement returns null there; the search then covers the whole
            // solution.
            if (scope == null)
                scope = element.Solution;
            if (decl == null)
                decl = GetValuableElement(element);

            ReferenceSearcher searcher = new ReferenceSearcher();
            IElementCollection references = searcher.FindLiteReferences(scope, decl);
            if (references == null)
                references = new IElementCollection();

            // The declaration itself is always included before filtering.
            if (!references.Contains(decl))
                references.Add(decl);

            IElementCollection result = new IElementCollection();
            foreach (IElement reference in references) {
                if (IsDeclarationCandidate(reference))
                    result.Add(reference);
            }
            return result;
        }

        /// <summary>
        /// Candidates are object-literal members and references that are the left side of their
        /// parent assignment.
        /// </summary>
        bool IsDeclarationCandidate(IElement element) {
            if (element == null)
                return false;

            if (element is IMemberInitializerExpression)
                return true;

            return element is IElementReferenceExpression && GetLeftSide(element.Parent) == element;
        }

        public static bool HasSuitableElementType(IElement element) {
            return IsLocalDeclaration(element) || element is IReferenceExpression || element is IMemberInitializerExpression;
        }

        /// <summary>
        /// Requires the element to be in JavaScript and to have a non-empty name.
        /// </summary>
        public static bool IsSuitableUsage(IElement element) {
            if (element == null)
                return false;

            if (!LiteModelUtils.InJavaScript(element))
                return false;

            return element != null && !String.IsNullOrEmpty(element.Name);
        }

        /// <summary>
        /// Named anonymous functions stand for themselves. An assignment stands for its left side
        /// when GetAssignmentLeftSide returns one; otherwise the element itself is returned,
        /// including an assignment expression whose left side is not an element reference.
        /// </summary>
        public static IElement GetValuableElement(IElement element) {
            if (element == null)
                return null;

            if ((element is IAnonymousMethodExpression) && !String.IsNullOrEmpty(element.Name))
                return element;

            IExpression assignmentLeftSide = GetAssignmentLeftSide(element);
            if (assignmentLeftSide != null)
                return assignmentLeftSide;

            return element;
        }

        /// <summary>
        /// Walks up to the nearest scope-element ancestor and maps it to its counterpart in the
        /// snapshot structure.
        /// </summary>
        public static IElement GetParentScope(IElement element) {
            if (element == null)
                return null;

            IElement parent = element.Parent;
            while (parent != null && !IsScopeElement(parent))
                parent = parent.Parent;

            if (parent == null || !IsScopeElement(parent))
                return null;

            return LiteModelUtils.FindElementInSnapshotStructure(parent);
        }

        /// <summary>
        /// Double-checked locking: the lock is taken only while no instance exists, and the second
        /// check stops two threads from both creating one.
        /// </summary>
        public static ScriptScopeModel Instance {
            get {
                if (_Instance == null) {
                    lock (_InstanceLock) {
                        if (_Instance == null)
                            _Instance = new ScriptScopeModel();
                    }
                }
                return _Instance;
            }
        }
    }
}
