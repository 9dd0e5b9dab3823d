// Missing own part: the other half of SourceTreeResolver (its public resolution calls and the lookups they stand on).
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public partial class SourceTreeResolver : ISourceTreeResolver {
		IResolvingCache _ResolvingCache;
		int _ResolveDepth;
		ILambdaActivationCache _LambdaCache;

		SourceTreeResolverOptions _Options = new SourceTreeResolverOptions();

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

		#region type lookup
		/// <summary>The type declarations the element can see: those of its solution, else those of its own tree.</summary>
		static IEnumerable<ITypeElement> AllTypes(IElement start) {
			ISolutionElement solution = start == null ? null : start.Solution;
			IElement root = solution;
			if (root == null)
				for (root = start; root != null && root.Parent != null; root = root.Parent) { }
			if (root == null)
				yield break;
			foreach (IElement element in ElementCollector.Collect(root, new ElementTypeFilter(typeof(ITypeElement))))
				if (!(element is ITypeParameter))
					yield return (ITypeElement)element;
		}
		/// <summary>The namespaces whose types a name at start may stand for without qualification: the enclosing ones and the imported ones.</summary>
		static List<string> VisibleNamespaces(IElement start) {
			List<string> result = new List<string> { string.Empty };
			for (IElement scope = start; scope != null; scope = scope.Parent) {
				INamespaceElement ns = scope as INamespaceElement;
				if (ns != null)
					for (string name = ns.FullName; !string.IsNullOrEmpty(name); name = name.Contains(".") ? name.Substring(0, name.LastIndexOf('.')) : null)
						if (!result.Contains(name))
							result.Add(name);
				foreach (IElement child in scope.AllChildren) {
					NamespaceReference reference = child as NamespaceReference;
					if (reference != null && !reference.IsAlias && !result.Contains(reference.Name))
						result.Add(reference.Name);
				}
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
		/// <summary>The type a (possibly qualified) name stands for at start: a type parameter, a nested type, or a visible or fully named type.</summary>
		public ITypeElement FindType(IElement start, string name) {
			if (string.IsNullOrEmpty(name))
				return null;
			int generic = name.IndexOf('<');
			if (generic >= 0)
				name = name.Substring(0, generic);
			for (IElement scope = start; scope != null; scope = scope.Parent) {
				IGenericElement genericScope = scope as IGenericElement;
				if (genericScope != null && genericScope.TypeParameters != null)
					foreach (ITypeParameter typeParameter in genericScope.TypeParameters)
						if (typeParameter.Name == name)
							return typeParameter;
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
			return byFullName;
		}
		#endregion

		#region member lookup
		/// <summary>The members of type and of its base types with the name, nearest first.</summary>
		IEnumerable<IMemberElement> FindMembersInHierarchy(ITypeElement type, string name) {
			List<ITypeElement> visited = new List<ITypeElement>();
			Queue<ITypeElement> queue = new Queue<ITypeElement>();
			if (type != null) queue.Enqueue(type);
			while (queue.Count > 0) {
				ITypeElement current = queue.Dequeue();
				if (visited.Contains(current))
					continue;
				visited.Add(current);
				foreach (IMemberElement member in current.Members)
					if (member.Name == name)
						yield return member;
				ITypeElement[] bases = ResolveBaseTypes(current);
				if (bases != null)
					foreach (ITypeElement baseType in bases)
						queue.Enqueue(baseType);
			}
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
		/// <summary>A local, parameter or member of the enclosing types (with their bases) that a plain name stands for at start.</summary>
		public IElement FindLocalDeclaration(IElement start, string name) {
			if (start == null || string.IsNullOrEmpty(name))
				return null;
			IElement local = LocalDeclarations.Find(start.Name == name ? start : new NameProbe(start, name));
			if (local != null)
				return local;
			for (IElement scope = start.Parent; scope != null; scope = scope.Parent) {
				ITypeElement type = scope as ITypeElement;
				if (type == null)
					continue;
				IElement member = FindMember(type, name, -1);
				if (member != null)
					return member;
			}
			return null;
		}
		public IElement FindLocalDeclaration(IElement reference) {
			return reference == null ? null : FindLocalDeclaration(reference, reference.Name);
		}
		/// <summary>Stands in for a reference named name at start, for the scope walk of LocalDeclarations.</summary>
		sealed class NameProbe : LanguageElement {
			public NameProbe(IElement start, string name) : base(LanguageElementType.ElementReferenceExpression, name) {
				SetParent(start as LanguageElement ?? (start == null ? null : start.ToLanguageElement()));
			}
		}
		static int ArgumentCount(IElement reference) {
			IWithArguments call = reference.Parent as IWithArguments;
			if (call == null || call.Args == null)
				return -1;
			IReferenceExpression qualifier = reference.Parent is MethodCallExpression ? ((MethodCallExpression)reference.Parent).Qualifier as IReferenceExpression : null;
			return qualifier == reference ? call.Args.Count : -1;
		}
		#endregion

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
			IReferenceExpression reference = element as IReferenceExpression;
			if (reference == null)
				return element is IMemberElement || element is IBaseVariable || element is ITypeElement || element is INamespaceElement ? element : null;
			if (reference is IThisReferenceExpression)
				return element.ParentType;
			IExpression source = reference.Source;
			if (source == null) {
				IElement local = FindLocalDeclaration(element, element.Name);
				if (local == null && _Options.ResolveAliases)
					local = FindAlias(element, element.Name);
				return local ?? FindType(element, element.Name);
			}
			// a member of the qualifier's type, or of the type the qualifier names (static access)
			IElement sourceDeclaration = GetDeclaration(source);
			ITypeElement sourceType = sourceDeclaration as ITypeElement ?? ResolveExpression(source) as ITypeElement;
			if (sourceType != null) {
				IElement member = FindMember(sourceType, element.Name, ArgumentCount(element));
				if (member != null)
					return member;
			}
			return FindType(element, source.FullName + "." + element.Name);
		}
		public IElement Resolve(IElement element) { return GetDeclaration(element); }
		public IElement FindFirstDeclaration(IElement element) { return GetDeclaration(element); }

		/// <summary>The type an expression has (for a type reference, the type it names).</summary>
		public IElement ResolveExpression(IExpression expression) {
			if (expression == null)
				return null;
			if (expression is ITypeReferenceExpression)
				return ResolveType(expression);
			if (expression is IThisReferenceExpression)
				return expression.ParentType;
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
			IElement declaration = GetDeclaration(expression);
			if (declaration is ITypeElement)
				return declaration;
			return ResolveElementType(declaration);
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
		/// <summary>The type of a declaration: a variable's or property's type, a method's return type.</summary>
		public IElement ResolveElementType(IElement element) {
			if (element == null)
				return null;
			ResolvingCache cache = Cache;
			if (cache != null && cache.ContainsElementType(element))
				return cache.GetElementType(element);
			IElement result = null;
			IMemberElement member = element as IMemberElement;
			if (member != null && member.MemberTypeReference != null)
				result = ResolveType(member.MemberTypeReference);
			else {
				IBaseVariable variable = element as IBaseVariable;
				if (variable != null && variable.Expression != null)
					result = ResolveExpression(variable.Expression);
			}
			if (cache != null && result != null)
				cache.AddElementType(element, result);
			return result;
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
			return FindType(element, LanguageService.GetFullTypeName(name));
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
		/// <summary>Whether a plain name may resolve to a using alias.</summary>
		public bool ResolveAliases { get; set; }
	}
}
