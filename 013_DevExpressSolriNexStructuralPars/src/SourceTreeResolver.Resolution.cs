// Missing own part: the other half of SourceTreeResolver: its public resolution calls, which go through the first half's
// SearchForDeclarations / FindQualifiedExpressionDeclaration, and the lookups that half calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Runtime.CompilerServices;

namespace DevExpress.SolriNex.StructuralParser {
	public partial class SourceTreeResolver : ISourceTreeResolver {
		IResolvingCache _ResolvingCache;
		int _ResolveDepth;
		ILambdaActivationCache _LambdaCache;

		SourceTreeResolverOptions _Options = new SourceTreeResolverOptions();
		readonly object _SyncFindDeclarations = new object();
		readonly object _SyncResolveExpression = new object();
		// set for the duration of a qualified lookup (see FindQualifiedExpressionDeclaration)
		WeakReference _ActiveProject;
		bool? _IsCaseSensitiveLanguage;
		bool? _IsInVisualBasic;
		readonly ConditionalWeakTable<IElement, LocalDeclarationCache> _LocalDeclarationCaches = new ConditionalWeakTable<IElement, LocalDeclarationCache>();

		public SourceTreeResolver() { }
		public SourceTreeResolver(IResolvingCache cache) { _ResolvingCache = cache; }
		public SourceTreeResolver(SourceTreeResolverOptions options) { _Options = options ?? new SourceTreeResolverOptions(); }
		public SourceTreeResolverOptions Options { get { return _Options; } }

		public void SetResolvingCache(IResolvingCache cache) { _ResolvingCache = cache; }
		public IResolvingCache GetResolvingCache() { return _ResolvingCache; }
		public ILambdaActivationCache GetLambdaCache() {
			if (_LambdaCache == null)
				_LambdaCache = new LambaInfoCache();
			return _LambdaCache;
		}
		public void BeginResolve() { _ResolveDepth++; }
		public void EndResolve() {
			if (_ResolveDepth > 0)
				_ResolveDepth--;
		}
		ResolvingCache Cache { get { return _ResolvingCache as ResolvingCache; } }

		#region language of the lookup
		bool IsLanguageCaseSensitive(IElement element) {
			if (_IsCaseSensitiveLanguage.HasValue)
				return _IsCaseSensitiveLanguage.Value;
			return element == null || ParserServices.IsCaseSensitiveLanguage(element);
		}
		bool IsInVisualBasic(IElement element) {
			if (_IsInVisualBasic.HasValue)
				return _IsInVisualBasic.Value;
			return element != null && ParserServices.IsInVisualBasic(element);
		}
		bool NamesEqual(string first, string second, IElement context) {
			return string.Equals(first, second, IsLanguageCaseSensitive(context) ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase);
		}
		#endregion

		#region type and namespace lookup
		/// <summary>The type declarations the element can see: those of its solution, else those of its own tree.</summary>
		static IEnumerable<ITypeElement> AllTypes(IElement start) {
			foreach (IElement element in ElementCollector.Collect(Root(start), new ElementTypeFilter(typeof(ITypeElement))))
				if (!(element is ITypeParameter))
					yield return (ITypeElement)element;
		}
		static IEnumerable<INamespaceElement> AllNamespaces(IElement start) {
			foreach (IElement element in ElementCollector.Collect(Root(start), new ElementTypeFilter(typeof(INamespaceElement))))
				yield return (INamespaceElement)element;
		}
		static IElement Root(IElement start) {
			ISolutionElement solution = start == null ? null : start.Solution;
			if (solution != null)
				return solution;
			IElement root = start;
			while (root != null && root.Parent != null)
				root = root.Parent;
			return root;
		}
		/// <summary>The namespaces whose types a name at start may stand for without qualification: the enclosing ones and the imported ones.</summary>
		static List<string> VisibleNamespaces(IElement start) {
			List<string> result = new List<string> { string.Empty };
			foreach (string name in EnclosingNamespaces(start))
				if (!result.Contains(name))
					result.Add(name);
			foreach (string name in ImportedNamespaces(start))
				if (!result.Contains(name))
					result.Add(name);
			return result;
		}
		static List<string> EnclosingNamespaces(IElement start) {
			List<string> result = new List<string>();
			for (IElement scope = start; scope != null; scope = scope.Parent) {
				INamespaceElement ns = scope as INamespaceElement;
				if (ns != null)
					for (string name = ns.FullName; !string.IsNullOrEmpty(name); name = name.Contains(".") ? name.Substring(0, name.LastIndexOf('.')) : null)
						if (!result.Contains(name))
							result.Add(name);
			}
			return result;
		}
		/// <summary>The namespaces the usings (Imports) around start bring in.</summary>
		static List<string> ImportedNamespaces(IElement start) {
			List<string> result = new List<string>();
			for (IElement scope = start; scope != null; scope = scope.Parent)
				foreach (IElement child in scope.AllChildren) {
					NamespaceReference reference = child as NamespaceReference;
					if (reference != null && !reference.IsAlias && !result.Contains(reference.Name))
						result.Add(reference.Name);
				}
			return result;
		}
		static string NamespaceOf(ITypeElement type) {
			string fullName = type.FullName ?? string.Empty;
			IElement parent = type.Parent;
			if (parent is ITypeElement)
				return null;
			int dot = fullName.LastIndexOf('.');
			return dot < 0 ? string.Empty : fullName.Substring(0, dot);
		}
		static string WithoutTypeArguments(string name) {
			int generic = name == null ? -1 : name.IndexOf('<');
			return generic >= 0 ? name.Substring(0, generic) : name;
		}
		/// <summary>The type a (possibly qualified) name stands for at start: a type parameter, a nested type, or a visible or fully named type.</summary>
		public ITypeElement FindType(IElement start, string name) { return FindType(start, name, TypeArity(name)); }
		/// <summary>The number of type arguments a written name has (List&lt;int&gt;: 1, Dictionary&lt;string, List&lt;int&gt;&gt;: 2).</summary>
		static int TypeArity(string name) {
			int generic = name == null ? -1 : name.IndexOf('<');
			if (generic < 0)
				return 0;
			int depth = 0, result = 1;
			for (int i = generic + 1; i < name.Length; i++)
				if (name[i] == '<') depth++;
				else if (name[i] == '>') depth--;
				else if (name[i] == ',' && depth == 0) result++;
			return result;
		}
		ITypeElement FindType(IElement start, string name, int arity) {
			if (string.IsNullOrEmpty(name))
				return null;
			name = WithoutTypeArguments(name);
			ITypeParameter typeParameter = FindTypeParameter(start, name) as ITypeParameter;
			if (typeParameter != null)
				return typeParameter;
			for (IElement scope = start; scope != null; scope = scope.Parent) {
				ITypeElement typeScope = scope as ITypeElement;
				if (typeScope != null) {
					if (typeScope.Name == name)
						return typeScope;
					foreach (IMemberElement nested in typeScope.Members)
						if (nested is ITypeElement && nested.Name == name)
							return (ITypeElement)nested;
				}
			}
			List<string> namespaces = VisibleNamespaces(start);
			ITypeElement byFullName = null;
			foreach (ITypeElement type in AllTypes(start)) {
				if (type.FullName == name)
					byFullName = type;
				else if (type.Name == name && namespaces.Contains(NamespaceOf(type) ?? "\0"))
					return type;
			}
			if (byFullName != null)
				return byFullName;
			// a type of a referenced assembly: by its full name, or by its name in a visible namespace
			List<string> fullNames = new List<string> { name };
			foreach (string space in namespaces)
				if (space.Length > 0)
					fullNames.Add(space + "." + name);
			return ReferencedAssemblyTypes.Find(start, fullNames, arity);
		}
		/// <summary>The namespace of the given full name: one of its declarations, or (when only deeper namespaces are declared, as A for A.B) a namespace element standing for it.</summary>
		static INamespaceElement FindNamespace(IElement start, string fullName, bool caseSensitive) {
			if (string.IsNullOrEmpty(fullName))
				return null;
			StringComparison comparison = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
			bool outer = false;
			foreach (INamespaceElement ns in AllNamespaces(start)) {
				if (string.Equals(ns.FullName, fullName, comparison))
					return ns;
				if (ns.FullName != null && ns.FullName.StartsWith(fullName + ".", comparison))
					outer = true;
			}
			return outer ? new LiteAliasNamespaceElement(fullName) : null;
		}
		static string GetFullName(string scope, string name) {
			return string.IsNullOrEmpty(scope) ? name : scope + "." + name;
		}
		IElement FindElementByFullName(IElement start, string fullName) {
			return FindElementByFullName(start, fullName, IsLanguageCaseSensitive(start));
		}
		IElement FindElementByFullName(IElement start, string fullName, bool caseSensitive, IProjectElement project) {
			return FindElementByFullName(start, fullName, caseSensitive);
		}
		/// <summary>The type or namespace of the given full name.</summary>
		IElement FindElementByFullName(IElement start, string fullName, bool caseSensitive) {
			if (string.IsNullOrEmpty(fullName))
				return null;
			fullName = WithoutTypeArguments(fullName);
			StringComparison comparison = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
			foreach (ITypeElement type in AllTypes(start))
				if (string.Equals(type.FullName, fullName, comparison))
					return type;
			return FindNamespace(start, fullName, caseSensitive);
		}
		/// <summary>A using alias, else a type, else a namespace named name where start stands.</summary>
		IElement FindAliasOrTypeOrNamespace(IElement start, string name) {
			IElement alias = FindAlias(start, name);
			if (alias != null)
				return alias;
			ITypeElement type = FindType(start, name);
			if (type != null)
				return type;
			bool caseSensitive = IsLanguageCaseSensitive(start);
			foreach (string scope in EnclosingNamespaces(start)) {
				INamespaceElement nested = FindNamespace(start, GetFullName(scope, name), caseSensitive);
				if (nested != null)
					return nested;
			}
			return FindNamespace(start, name, caseSensitive);
		}
		/// <summary>The tail of a namespace that a using brings in (Generic in System.Collections.Generic under using System.Collections).</summary>
		IElement FindInFileLevelUsingDeclaration(IElement start, IExpression expr, string name) {
			foreach (string imported in ImportedNamespaces(start)) {
				INamespaceElement ns = FindNamespace(start, GetFullName(imported, name), IsLanguageCaseSensitive(start));
				if (ns != null)
					return ns;
			}
			return null;
		}
		/// <summary>The using alias named name that is visible at start.</summary>
		static IElement FindAlias(IElement start, string name) {
			for (IElement scope = start; scope != null; scope = scope.Parent)
				foreach (IElement child in scope.AllChildren) {
					AliasDeclaration alias = child as AliasDeclaration;
					if (alias != null && alias.Name == name)
						return alias;
				}
			return null;
		}
		/// <summary>What an alias stands for (the type or namespace it names).</summary>
		IElement AliasTarget(AliasDeclaration alias) {
			return alias == null ? null : FindElementByFullName(alias, alias.Expression ?? ((NamespaceReference)alias).Alias);
		}
		IElement FindTypeParameter(IElement start, string name) {
			for (IElement scope = start; scope != null; scope = scope.Parent) {
				IGenericElement generic = scope as IGenericElement;
				if (generic != null && generic.TypeParameters != null)
					foreach (ITypeParameter typeParameter in generic.TypeParameters)
						if (typeParameter.Name == name)
							return typeParameter;
			}
			return null;
		}
		ITypeElement GetParentType(IElement start) {
			if (start == null)
				return null;
			return start as ITypeElement ?? start.ParentType;
		}
		ITypeElement ResolveSystemObject(IElement start) { return FindType(start, "System.Object"); }
		IElement ResolveSystemArray(IElement start) { return FindType(start, "System.Array"); }
		IElement ResolveNullable(ITypeReferenceExpression type) { return type == null ? null : ResolveType(type.BaseType); }
		/// <summary>The type a markup tag (a field of a XAML page) stands for.</summary>
		IElement FindIfXamlFile(ITypeReferenceExpression type) { return type == null ? null : ResolveType(type); }
		/// <summary>The element C# dynamic gives for any member access on it.</summary>
		IElement DynamicTypeElement { get { return DynamicType.Instance; } }
		sealed class DynamicType : LiteClassElement, IDynamicTypeElement {
			internal static readonly DynamicType Instance = new DynamicType();
			DynamicType() : base("dynamic") { }
		}
		#endregion

		#region local lookup
		/// <summary>A local or parameter named name that is visible at start (not a member of a type).</summary>
		public IElement FindLocalDeclaration(IElement start, string name) {
			if (start == null || string.IsNullOrEmpty(name))
				return null;
			IElement local = LocalDeclarations.Find(NamesEqual(start.Name, name, start) ? start : new NameProbe(start, name));
			if (local != null && !(local.Parent is ITypeElement))
				return local;
			LocalDeclarationCache cache = GetLocalDeclarationCache(start);
			return cache == null ? null : cache.Find(name, IsLanguageCaseSensitive(start));
		}
		public IElement FindLocalDeclaration(IElement reference) {
			return reference == null ? null : FindLocalDeclaration(reference, reference.Name);
		}
		/// <summary>The declarations the resolver made inside start's member.</summary>
		LocalDeclarationCache GetLocalDeclarationCache(IElement start) {
			IElement member = start == null ? null : start.ParentMethodOrPropertyOrEvent;
			return member == null ? null : _LocalDeclarationCaches.GetValue(member, key => new LocalDeclarationCache());
		}
		/// <summary>Stands in for a reference named name at start, for the scope walk of LocalDeclarations.</summary>
		sealed class NameProbe : ElementReferenceExpression {
			public NameProbe(IElement start, string name) : base(name) {
				SetParent(start as LanguageElement ?? (start == null ? null : start.ToLanguageElement()));
			}
		}
		/// <summary>this: the enclosing type; base: its base type.</summary>
		IElement FindThisOrBaseReference(IExpression expr) {
			if (expr is IThisReferenceExpression)
				return expr.ParentType;
			if (expr is IBaseReferenceExpression) {
				ITypeElement type = expr.ParentType;
				ITypeElement[] bases = type == null ? null : ResolveBaseTypes(type);
				return bases != null && bases.Length > 0 ? bases[0] : null;
			}
			return null;
		}
		/// <summary>The name of a named argument (Basic name:=value) is the called member's parameter, not a local.</summary>
		bool IsReferenceOnNamedParam(IExpression expr) {
			IAssignmentExpression assignment = expr == null ? null : expr.Parent as IAssignmentExpression;
			return assignment != null && assignment.LeftSide == expr && assignment.Parent is IWithArguments && !(assignment.Parent is IAttributeElement);
		}
		/// <summary>A reference that is called (its parent call's qualifier) may mean a method rather than an implicit variable.</summary>
		bool CheckImplicitVariableReferenceForPossibleMethod(IExpression expr) {
			LanguageElement parent = expr == null ? null : ((LanguageElement)expr.ToLanguageElement()).Parent;
			MethodCallExpression call = parent as MethodCallExpression;
			MethodCall statement = parent as MethodCall;
			return call != null && call.Qualifier == expr || statement != null && statement.Qualifier == expr;
		}
		/// <summary>The name of a named attribute argument (Name = value): the attribute class's field or property.</summary>
		IElement FindParameterForAttributeVariableInitializer(IExpression expr) {
			IAssignmentExpression assignment = expr == null ? null : expr.Parent as IAssignmentExpression;
			IAttributeElement attribute = assignment == null ? null : assignment.Parent as IAttributeElement;
			if (attribute == null || assignment.LeftSide != expr)
				return null;
			ITypeElement type = (FindType(attribute, attribute.Name + "Attribute") ?? FindType(attribute, attribute.Name)) as ITypeElement;
			return type == null ? null : FindMember(type, expr.Name, -1);
		}
		/// <summary>A variable declared by an enclosing using statement.</summary>
		IElement FindInUsingDeclaration(IElement start, IExpression expr, string name) {
			for (IElement scope = start == null ? null : start.Parent; scope != null && !(scope is IMemberElement && !(scope is IBaseVariable)); scope = scope.Parent) {
				if (!(scope is UsingStatement))
					continue;
				foreach (IElement detail in scope.DetailNodes)
					if (detail is IBaseVariable && NamesEqual(detail.Name, name, start))
						return detail;
			}
			return null;
		}
		/// <summary>A control or member of the master page an ASP.NET page names.</summary>
		IElement FindMasterDeclaration(IExpression expr, string name) {
			ISourceFile master = expr == null ? null : LiteModelUtils.GetMasterPageFile(expr.FirstFile);
			if (master == null)
				return null;
			foreach (IElement element in ElementCollector.Collect(master, new MemberFilter()))
				if (NamesEqual(element.Name, name, expr))
					return element;
			return null;
		}
		#endregion

		#region member lookup
		/// <summary>Members are looked for unless the name is part of a using (Imports) directive.</summary>
		bool CanSearchMembers(IExpression expr) {
			return expr == null || !(expr.Parent is INamespaceReference);
		}
		/// <summary>The members of type and of its base types with the name, nearest first.</summary>
		IEnumerable<IMemberElement> FindMembersInHierarchy(ITypeElement type, string name) {
			List<ITypeElement> types = new List<ITypeElement> { type };
			types.AddRange(ResolveAllBaseTypes(type));
			foreach (ITypeElement current in types)
				foreach (IMemberElement member in current.Members)
					if (member.Name == name)
						yield return member;
		}
		IElement FindMember(ITypeElement type, string name, int argumentCount) {
			IElement first = null;
			foreach (IMemberElement member in FindMembersInHierarchy(type, name)) {
				IWithParameters withParameters = member as IWithParameters;
				if (argumentCount < 0 || withParameters == null || withParameters.Parameters == null || withParameters.Parameters.Count == argumentCount)
					return member;
				if (first == null)
					first = member;
			}
			return first;
		}
		/// <summary>The members named name of the type itself (filtered by the call's arguments).</summary>
		IElementCollection FindMembersInTheCurrentType(IElement type, IExpression expr, IExpressionCollection arguments, string name, bool filterByArguments, bool resolveMethodGroup) {
			ITypeElement typeElement = type as ITypeElement;
			if (typeElement == null || string.IsNullOrEmpty(name))
				return null;
			IElementCollection result = new IElementCollection();
			foreach (IMemberElement member in typeElement.Members)
				if (member != null && NamesEqual(member.Name, name, expr ?? type))
					result.Add(member);
			return filterByArguments ? FilterByArguments(result, arguments) : result;
		}
		/// <summary>The members named name of the nearest base type that has any.</summary>
		IElementCollection FindMembersInHierarchy(IElement type, IExpression expr, IExpressionCollection arguments, string name, bool filterByArguments, bool resolveMethodGroup) {
			ITypeElement typeElement = type as ITypeElement;
			if (typeElement == null)
				return null;
			foreach (ITypeElement baseType in ResolveAllBaseTypes(typeElement)) {
				IElementCollection members = FindMembersInTheCurrentType(baseType, expr, arguments, name, filterByArguments, resolveMethodGroup);
				if (members != null && members.Count != 0)
					return members;
			}
			return null;
		}
		/// <summary>The members named name of the type, its base types, then the enclosing types, nearest first.</summary>
		IElementCollection FindAllMembers(ITypeElement type, IExpression expr, IExpressionCollection arguments, string name, bool filterByArguments, bool resolveMethodGroup) {
			for (ITypeElement current = type; current != null; current = current.ParentType) {
				IElementCollection members = FindMembersInTheCurrentType(current, expr, arguments, name, filterByArguments, resolveMethodGroup);
				if (members == null || members.Count == 0)
					members = FindMembersInHierarchy(current, expr, arguments, name, filterByArguments, resolveMethodGroup);
				if (members != null && members.Count != 0)
					return members;
			}
			return null;
		}
		/// <summary>Of several overloads, those the arguments fit (MembersByArgumentTypesFilter), those with as many parameters as arguments first;
		/// all of them when none fits.</summary>
		IElementCollection FilterByArguments(IElementCollection members, IExpressionCollection arguments) {
			if (members == null || arguments == null || members.Count < 2)
				return members;
			MembersByArgumentTypesFilter filter = new MembersByArgumentTypesFilter(this, arguments);
			filter.Members = members;
			filter.MinMatchTable = new Hashtable();
			filter.ArgumentCanBeUnresolved = true;
			IElementCollection fitting = new IElementCollection(), exact = new IElementCollection();
			foreach (IElement member in members) {
				if (member is IWithParameters && !filter.Apply(member))
					continue;
				IWithParameters withParameters = member as IWithParameters;
				if (withParameters != null && withParameters.Parameters != null && withParameters.Parameters.Count == arguments.Count)
					exact.Add(member);
				else
					fitting.Add(member);
			}
			exact.AddRange(fitting);
			return exact.Count == 0 ? members : exact;
		}
		/// <summary>Only languages that declare members apart from their bodies (prototypes) have namespace-level members; C# and Basic do not.</summary>
		IElementCollection FindMembersInNamespaces(IElement start, IExpression expr, IExpressionCollection arguments, string name, bool prototypesAndImplementations, bool filterByArguments) {
			IElementCollection result = new IElementCollection();
			for (INamespaceElement ns = start == null ? null : start.ParentNamespace; ns != null; ns = ns.ParentNamespace) {
				result.AddRange(FindNamespaceGlobals(ns.AllChildren, name));
				if (result.Count != 0)
					break;
			}
			return filterByArguments ? FilterByArguments(result, arguments) : result;
		}
		/// <summary>The members (not types) named name among children.</summary>
		IElementCollection FindNamespaceGlobals(IElementCollection children, string name) {
			IElementCollection result = new IElementCollection();
			if (children != null)
				foreach (IElement child in children)
					if (child is IMemberElement && !(child is ITypeElement) && child.Name == name)
						result.Add(child);
			return result;
		}
		/// <summary>A C++ typedef stands for a type; no language parsed here (C#, Basic) declares them.</summary>
		bool IsTypeDefDeclaration(IElement member) { return false; }
		/// <summary>The constructors of the type that the arguments fit.</summary>
		IElementCollection FindConstructors(ITypeElement type, IExpressionCollection arguments) {
			IElementCollection result = new IElementCollection();
			if (type == null)
				return result;
			foreach (IMemberElement member in type.Members) {
				IMethodElement method = member as IMethodElement;
				if (method != null && method.IsConstructor)
					result.Add(method);
			}
			return FilterByArguments(result, arguments);
		}
		/// <summary>The arguments of the call the reference is the called part of.</summary>
		static IExpressionCollection GetArguments(IElement reference) {
			MethodCallExpression call = reference == null ? null : reference.Parent as MethodCallExpression;
			if (call != null)
				return call.Qualifier == reference ? ((IWithArguments)call).Args : null;
			// a call made a statement holds its reference and arguments itself
			MethodCall statement = reference == null ? null : reference.Parent as MethodCall;
			return statement != null && statement.Qualifier == reference ? ((IWithArguments)statement).Args : null;
		}
		static string GetSimpleName(IExpression expression) {
			return expression == null ? string.Empty : expression.Name;
		}
		static IQueryableCollectionReferenceExpression GetQueryableCollectionReference(IExpression expression) {
			return expression as IQueryableCollectionReferenceExpression;
		}
		/// <summary>The lookup of an unqualified expression.</summary>
		IElementCollection FindDeclaration(IExpression expression, IExpressionCollection arguments, bool filterByArguments, bool resolveMethodGroup) {
			return FindDeclarations(expression, expression, arguments, filterByArguments, expression.Name, resolveMethodGroup);
		}
		IElementCollection FindDeclarationForExpression(IExpression expression) {
			if (expression == null)
				return new IElementCollection();
			IExpressionCollection arguments = GetArguments(expression);
			IWithSource withSource = expression as IWithSource;
			if (withSource != null && withSource.Source != null)
				return FindDeclarationForQualifiedExpression(expression, arguments, arguments != null, true);
			return FindDeclaration(expression, arguments, arguments != null, true);
		}
		/// <summary>Query expressions are not translated to method calls in this tree, so nothing is found through a translation.</summary>
		IElement FindElementInQueryTranslation(IExpression expr) { return null; }
		/// <summary>Files are not included into one another in the languages parsed here (C#, Basic, script, style sheets).</summary>
		IElement FindInsideIncludedFiles(IElement start, IExpression expr, string name) { return null; }
		/// <summary>A partly loaded type (its members released to the cache) is loaded again before it is searched.</summary>
		void CompleteElementIfNeeded(IElement element) {
			ICachedMemberType cached = element as ICachedMemberType;
			if (cached != null && cached.MembersAreReleased && cached.MembersManager != null)
				cached.MembersManager.LoadMembers(cached);
		}
		void CompleteElementsIfNeeded(IElement[] elements) {
			if (elements != null)
				foreach (IElement element in elements)
					CompleteElementIfNeeded(element);
		}
		#endregion

		#region Basic modules
		static bool IsModule(IElement type) { return type is IModuleElement || (type is ITypeElement && type.ElementType == LanguageElementType.Module); }
		bool CanSearchModules(IExpression expr) { return IsInVisualBasic(expr); }
		bool CanSearchModuleMembers(IExpression expr) { return IsInVisualBasic(expr); }
		IElementCollection FindModules(IElement start, List<string> namespaces, string name) {
			IElementCollection result = new IElementCollection();
			foreach (ITypeElement type in AllTypes(start))
				if (IsModule(type) && NamesEqual(type.Name, name, start) && namespaces.Contains(NamespaceOf(type) ?? "\0"))
					result.Add(type);
			return result;
		}
		/// <summary>Modules named name declared in the namespaces around start.</summary>
		IElementCollection FindModulesInParentNamespaces(IElement start, string name) {
			List<string> namespaces = EnclosingNamespaces(start);
			namespaces.Add(string.Empty);
			return FindModules(start, namespaces, name);
		}
		/// <summary>Modules named name declared in the imported namespaces.</summary>
		IElementCollection FindModulesInReferencedNamespaces(IElement start, string name) {
			return FindModules(start, ImportedNamespaces(start), name);
		}
		/// <summary>The members named name of the modules visible at start (their members need no qualification).</summary>
		IElementCollection FindModuleMembers(IElement start, IExpression expr, IExpressionCollection arguments, string name, bool filterByArguments, bool resolveMethodGroup) {
			List<string> namespaces = VisibleNamespaces(start);
			IElementCollection result = new IElementCollection();
			foreach (ITypeElement type in AllTypes(start))
				if (IsModule(type) && namespaces.Contains(NamespaceOf(type) ?? "\0"))
					result.AddRange(FindMembersInTheCurrentType(type, expr, arguments, name, filterByArguments, resolveMethodGroup) ?? new IElementCollection());
			return result;
		}
		/// <summary>The members named name of the modules declared in the namespace context; null when none has one.</summary>
		IElementCollection FindModuleMembers(IExpression expr, IElement context, string name, bool caseSensitive) {
			IElementCollection result = new IElementCollection();
			StringComparison comparison = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
			foreach (ITypeElement type in AllTypes(context))
				if (IsModule(type) && string.Equals(NamespaceOf(type), context.FullName, comparison))
					foreach (IMemberElement member in type.Members)
						if (string.Equals(member.Name, name, comparison))
							result.Add(member);
			return result.Count == 0 ? null : result;
		}
		#endregion

		#region indexers
		IElement FindIndexerInType(IElement start, ITypeElement type, IExpressionCollection arguments) {
			IElementCollection indexers = new IElementCollection();
			foreach (IMemberElement member in type.Members) {
				IPropertyElement property = member as IPropertyElement;
				if (property != null && property.IsIndexed)
					indexers.Add(property);
			}
			indexers = FilterByArguments(indexers, arguments);
			return indexers.Count == 0 ? null : indexers[0];
		}
		IElement FindIndexerInHierarchy(ITypeElement type, IExpressionCollection arguments) {
			foreach (ITypeElement baseType in ResolveAllBaseTypes(type)) {
				IElement indexer = FindIndexerInType(baseType, baseType, arguments);
				if (indexer != null)
					return indexer;
			}
			return null;
		}
		/// <summary>An element of a collection without an indexer: the Current of its enumerator.</summary>
		bool TryToResolveEnumerableIndexer(IElement start, ITypeElement type, IExpressionCollection arguments, out IElement result) {
			result = null;
			IMethodElement getEnumerator = FindMember(type, "GetEnumerator", 0) as IMethodElement;
			ITypeElement enumerator = getEnumerator == null ? null : ResolveElementType(getEnumerator) as ITypeElement;
			result = enumerator == null ? null : FindMember(enumerator, "Current", -1);
			return result != null;
		}
		IElement ResolveElementTypeInternal(IElement element) { return ResolveElementTypeCore(element); }
		#endregion

		#region public calls
		/// <summary>The declaration an element stands for (a declaration stands for itself).</summary>
		public IElement GetDeclaration(IElement element) {
			if (element == null)
				return null;
			ResolvingCache cache = Cache;
			if (cache != null && cache.ContainsResolvedElement(element))
				return cache.GetResolvedElement(element);
			IElement result = GetDeclarationCore(element);
			if (cache != null && result != null)
				cache.AddResolvedElement(element, result);
			return result;
		}
		IElement GetDeclarationCore(IElement element) {
			if (element is ITypeReferenceExpression)
				return ResolveType(element);
			MethodCallExpression call = element as MethodCallExpression;
			if (call != null)
				return call is ObjectCreationExpression ? ResolveType(call.Qualifier) : GetDeclaration(call.Qualifier);
			if (element is IThisReferenceExpression || element is IBaseReferenceExpression)
				return FindThisOrBaseReference((IExpression)element);
			IReferenceExpression reference = element as IReferenceExpression;
			if (reference == null)
				return element is IMemberElement || element is IBaseVariable || element is ITypeElement || element is INamespaceElement ? element : null;
			IElementCollection declarations = FindDeclarationForExpression(reference);
			IElement result = declarations == null || declarations.Count == 0 ? null : declarations[0];
			AliasDeclaration alias = result as AliasDeclaration;
			if (alias != null && !_Options.ResolveAliases)
				return AliasTarget(alias);
			return result;
		}
		public IElement Resolve(IElement element) { return GetDeclaration(element); }
		public IElement FindFirstDeclaration(IElement element) { return GetDeclaration(element); }
		/// <summary>What a plain name stands for at start (a local, member, type, namespace...).</summary>
		public IElement FindDeclaration(IElement start, string name) {
			IExpression expression = start as IExpression;
			if (expression == null || expression.Name != name)
				expression = new NameProbe(start, name);
			IElementCollection declarations = FindDeclarations(expression, expression, null, name);
			return declarations == null || declarations.Count == 0 ? null : declarations[0];
		}

		/// <summary>The type an expression has (for a type reference, the type it names).</summary>
		public IElement ResolveExpression(IExpression expression) {
			if (expression == null)
				return null;
			if (expression is ITypeReferenceExpression)
				return ResolveType(expression);
			if (expression is IThisReferenceExpression || expression is IBaseReferenceExpression)
				return FindThisOrBaseReference(expression);
			IParenthesizedExpression parenthesized = expression as IParenthesizedExpression;
			if (parenthesized != null)
				return ResolveExpression(parenthesized.Expression);
			IPrimitiveExpression primitive = expression as IPrimitiveExpression;
			if (primitive != null)
				return ResolveCoreType(expression, GetPrimitiveTypeName(primitive.PrimitiveType));
			IRelationalOperationExpression relational = expression as IRelationalOperationExpression;
			if (relational != null || expression is ILogicalOperationExpression || expression is ILogicalInversionExpression)
				return ResolveCoreType(expression, "System.Boolean");
			IBinaryOperatorExpression binary = expression as IBinaryOperatorExpression;
			if (binary != null)
				return ResolveExpression(binary.LeftSide);
			IAssignmentExpression assignment = expression as IAssignmentExpression;
			if (assignment != null)
				return ResolveExpression(assignment.LeftSide);
			IUnaryOperatorExpression unary = expression as IUnaryOperatorExpression;
			if (unary != null)
				return ResolveExpression(unary.Expression);
			if (expression is ObjectCreationExpression)
				return ResolveType(((ObjectCreationExpression)expression).Qualifier);
			IndexerExpression indexer = expression as IndexerExpression;
			if (indexer != null)
				return ResolveIndexer(indexer);
			IElement declaration = GetDeclaration(expression);
			if (declaration is AliasDeclaration)
				declaration = AliasTarget((AliasDeclaration)declaration);
			return ResolveElementType(declaration);
		}
		/// <summary>The type of an element access: the indexer's type, or the element type of an array.</summary>
		IElement ResolveIndexer(IndexerExpression indexer) {
			IExpression source = indexer.Source;
			IElement sourceDeclaration = source == null ? null : GetDeclaration(source);
			IBaseVariable variable = sourceDeclaration as IBaseVariable;
			if (variable != null && variable.Type != null && variable.Type.IsArrayType)
				return ResolveType(variable.Type.BaseType);
			ITypeElement type = source == null ? null : ResolveExpression(source) as ITypeElement;
			LiteExpressionCollection arguments = new LiteExpressionCollection();
			for (int i = 1; i < indexer.DetailNodes.Count; i++)
				arguments.Add((IExpression)indexer.DetailNodes[i]);
			IElement found = type == null ? null : FindIndexer(indexer, type, arguments);
			return found == null ? null : ResolveElementType(found);
		}
		static string GetPrimitiveTypeName(PrimitiveType type) {
			switch (type) {
				case PrimitiveType.Bool: return "System.Boolean";
				case PrimitiveType.Char: return "System.Char";
				case PrimitiveType.String: return "System.String";
				case PrimitiveType.Int: return "System.Int32";
				case PrimitiveType.Long: return "System.Int64";
				case PrimitiveType.Double: return "System.Double";
				case PrimitiveType.Float: return "System.Single";
				case PrimitiveType.Decimal: return "System.Decimal";
			}
			return "System.Object";
		}
		/// <summary>The type of a declaration: a variable's or property's type, a method's return type; a type or namespace stands for itself.</summary>
		public IElement ResolveElementType(IElement element) {
			if (element == null)
				return null;
			ResolvingCache cache = Cache;
			if (cache != null && cache.ContainsElementType(element))
				return cache.GetElementType(element);
			IElement result = ResolveElementTypeCore(element);
			if (cache != null && result != null)
				cache.AddElementType(element, result);
			return result;
		}
		IElement ResolveElementTypeCore(IElement element) {
			if (element is ITypeElement || element is INamespaceElement)
				return element;
			IMemberElement member = element as IMemberElement;
			if (member != null && member.MemberTypeReference != null)
				return ResolveType(member.MemberTypeReference);
			IVariableElement variable = element as IVariableElement;
			if (variable != null && variable.Expression != null)
				return ResolveExpression(variable.Expression);
			return null;
		}
		/// <summary>The type declaration a type reference names.</summary>
		public IElement ResolveType(IElement element) {
			if (element == null)
				return null;
			if (element is ITypeElement)
				return element;
			ITypeReferenceExpression reference = element as ITypeReferenceExpression;
			if (reference != null && reference.BaseType != null && reference.TypeReferenceType != TypeReferenceType.Normal)
				return reference.TypeReferenceType == TypeReferenceType.Nullable ? ResolveType(reference.BaseType) : ResolveCoreType(element, "System.Array");
			string name = reference != null && reference.Source != null ? reference.Source.FullName + "." + reference.Name : element.Name;
			name = LanguageService.GetFullTypeName(name);
			IElement alias = FindAlias(element, name);
			if (alias != null)
				return AliasTarget((AliasDeclaration)alias) as ITypeElement;
			int arity = reference == null ? 0 : reference.TypeArguments.Count;
			ITypeElement type = FindType(element, name, arity);
			return arity > 0 && type != null && type.InReferencedAssembly ? ReferencedAssemblyTypes.Activate(type, reference) : type;
		}
		public IElement ResolveType(IElement start, string fullTypeName) { return FindType(start, fullTypeName); }
		public IElement ResolveCoreType(IElement start, string fullTypeName) { return FindType(start, fullTypeName); }
		public IElement ResolveSystemDelegateType(IElement start) { return FindType(start, "System.Delegate"); }
		public ITypeElement GetParentOrCurrentType(ITypeElement type) { return type; }

		public ITypeElement[] ResolveBaseTypes(ITypeElement type) {
			if (type == null)
				return null;
			List<ITypeElement> result = new List<ITypeElement>();
			List<ITypeReferenceExpression> ancestors = new List<ITypeReferenceExpression>();
			if (type.PrimaryAncestor != null)
				ancestors.Add(type.PrimaryAncestor);
			if (type.SecondaryAncestors != null)
				foreach (ITypeReferenceExpression ancestor in type.SecondaryAncestors)
					ancestors.Add(ancestor);
			foreach (ITypeReferenceExpression ancestor in ancestors) {
				ITypeElement baseType = FindType(type.Parent ?? type, ancestor.FullName) as ITypeElement;
				if (baseType != null && baseType != type && !result.Contains(baseType))
					result.Add(baseType);
			}
			return result.ToArray();
		}
		/// <summary>All base types, nearest first, each once.</summary>
		public ITypeElement[] ResolveAllBaseTypes(ITypeElement type) {
			List<ITypeElement> result = new List<ITypeElement>();
			Queue<ITypeElement> queue = new Queue<ITypeElement>();
			queue.Enqueue(type);
			while (queue.Count > 0) {
				ITypeElement[] bases = ResolveBaseTypes(queue.Dequeue());
				if (bases == null)
					continue;
				foreach (ITypeElement baseType in bases)
					if (baseType != type && !result.Contains(baseType)) {
						result.Add(baseType);
						queue.Enqueue(baseType);
					}
			}
			return result.ToArray();
		}
		#endregion
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	public class SourceTreeResolverOptions {
		/// <summary>Whether a name that is a using alias resolves to the alias declaration itself (else to what the alias names).</summary>
		public bool ResolveAliases { get; set; }
		/// <summary>Whether a Basic name used without a declaration (Option Explicit Off) gets an Object local made for it.</summary>
		public bool CanCreateLateBindingVariableDeclaration { get; set; }
	}
}
