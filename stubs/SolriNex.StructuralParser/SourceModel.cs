// Stand-in for the add-in's source-model helpers: filters, collectors, reference search and the per-project symbol cache.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	public abstract class ElementFilterBase : IElementFilter {
		public abstract bool Apply(IElement element);
		public virtual bool SkipChildren(IElement element) { return false; }
	}
	public class PredicateElementFilter : ElementFilterBase {
		readonly Predicate<IElement> _Predicate;
		public PredicateElementFilter(Predicate<IElement> predicate) { _Predicate = predicate; }
		public override bool Apply(IElement element) { return _Predicate(element); }
	}
	public class ElementTypeFilter : ElementFilterBase {
		readonly Type[] _Types;
		readonly LanguageElementType[] _ElementTypes;
		public ElementTypeFilter(params Type[] types) { _Types = types; }
		public ElementTypeFilter(params LanguageElementType[] elementTypes) { _ElementTypes = elementTypes; }
		public override bool Apply(IElement element) {
			if (_ElementTypes != null)
				return element != null && LanguageElementTypes.Contains(_ElementTypes, element.ElementType);
			foreach (Type type in _Types)
				if (type.IsInstanceOfType(element))
					return true;
			return false;
		}
	}

	/// <summary>Takes members (methods, properties, events, fields, types).</summary>
	public class MemberFilter : IElementFilter {
		public bool Apply(IElement element) { return element is IMemberElement; }
		public bool SkipChildren(IElement element) { return false; }
	}

	public static class ElementFilters {
		public static readonly IElementFilter Member = new PredicateElementFilter(IsMember);
		public static readonly IElementFilter Type = new PredicateElementFilter(e => e is ITypeElement && !(e is ITypeParameter));
		public static bool IsMethod(IElement element) { return element is IMethodElement && !(element.Parent is IPropertyElement || element.Parent is IEventElement); }
		public static bool IsProperty(IElement element) { return element is IPropertyElement; }
		public static bool IsEvent(IElement element) { return element is IEventElement || element != null && element.ElementType == LanguageElementType.Event; }
		public static bool IsField(IElement element) { return element is IFieldElement && ((IFieldElement)element).IsField; }
		public static bool IsLocal(IElement element) { return element is ILocalDeclaration && !(element is IParameterElement); }
		public static bool IsMember(IElement element) {
			return element is IMemberElement && !(element is ILocalDeclaration) && !(element.Parent is IPropertyElement || element.Parent is IEventElement);
		}
		public static bool IsTypeOrNamespace(IElement element) { return element is ITypeElement || element is INamespaceElement; }
	}

	public static class ElementCollector {
		/// <summary>The elements at or below element that the filter takes, in tree order.</summary>
		public static IElementCollection Collect(IElement element, IElementFilter filter) {
			IElementCollection result = new IElementCollection();
			Collect(element, filter, result);
			return result;
		}
		static void Collect(IElement element, IElementFilter filter, IElementCollection result) {
			if (element == null) return;
			if (filter == null || filter.Apply(element))
				result.Add(element);
			if (filter != null && filter.SkipChildren(element))
				return;
			foreach (IElement child in element.AllChildren)
				Collect(child, filter, result);
			// a member's type as written is its child too (kept apart from its nodes here)
			AccessSpecifiedElement member = element as AccessSpecifiedElement;
			if (member != null && member.MemberTypeReference != null)
				Collect(member.MemberTypeReference, filter, result);
		}
	}

	/// <summary>Finds the references to a declaration inside a scope.</summary>
	public class ReferenceSearcher {
		readonly ISourceTreeResolver _Resolver;
		public ReferenceSearcher() { }
		public ReferenceSearcher(ISourceTreeResolver resolver) { _Resolver = resolver; }
		public bool UseFilters { get; set; } = true;
		public bool UseProjectCache { get; set; } = true;
		public bool CheckReferenceLocation { get; set; } = true;
		public bool UsesExternalResolver { get; set; }

		public IElementCollection FindLiteReferences(IElement scope, IElement declaration) {
			return FindLiteReferences(scope, declaration, -1);
		}
		/// <summary>The plain (unqualified) name references below scope that stand for declaration; count &lt; 0 means all.</summary>
		public IElementCollection FindLiteReferences(IElement scope, IElement declaration, int count) {
			IElementCollection result = new IElementCollection();
			if (scope == null || declaration == null || count == 0)
				return result;
			foreach (IElement candidate in ElementCollector.Collect(scope, new ElementTypeFilter(typeof(IReferenceExpression)))) {
				IReferenceExpression reference = (IReferenceExpression)candidate;
				if (reference.Source != null || reference is ITypeReferenceExpression || !NamesMatch(reference, declaration))
					continue;
				if (FindDeclaration(reference) != declaration)
					continue;
				result.Add(reference);
				if (count > 0 && result.Count >= count)
					break;
			}
			return result;
		}
		static bool NamesMatch(IElement reference, IElement declaration) {
			ISourceFile file = reference.FirstFile;
			bool caseSensitive = file == null || !string.Equals(Path.GetExtension(file.FilePath), ".vb", StringComparison.OrdinalIgnoreCase);
			return string.Equals(reference.Name, declaration.Name, caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase);
		}
		IElement FindDeclaration(IElement reference) {
			if (_Resolver != null) {
				IElement declaration = _Resolver.GetDeclaration(reference);
				if (declaration != null)
					return declaration;
			}
			return LocalDeclarations.Find(reference);
		}
	}

	/// <summary>Finds the local, parameter or member that a plain name stands for, by the scopes around it.</summary>
	public static class LocalDeclarations {
		public static IElement Find(IElement reference) {
			if (reference == null) return null;
			string name = reference.Name;
			IElement child = reference;
			for (IElement scope = reference.Parent; scope != null; child = scope, scope = scope.Parent) {
				// locals declared before the reference in the same or an enclosing block
				foreach (IElement sibling in scope.AllChildren) {
					if (sibling == child)
						break;
					if (sibling is IBaseVariable && sibling.Name == name && !ElementFilters.IsField(sibling))
						return sibling;
				}
				IWithParameters withParameters = scope as IWithParameters;
				if (withParameters != null)
					foreach (IParameterElement parameter in withParameters.Parameters)
						if (parameter.Name == name)
							return parameter;
				// lambda parameters are its detail nodes
				if (scope is IExpression && scope.ElementType == LanguageElementType.LambdaExpression || scope.ElementType == LanguageElementType.AnonymousMethodExpression)
					foreach (IElement parameter in scope.DetailNodes)
						if (parameter is IParameterElement && parameter.Name == name)
							return parameter;
				ITypeElement type = scope as ITypeElement;
				if (type != null)
					foreach (IMemberElement member in type.Members)
						if (member.Name == name)
							return member;
			}
			return null;
		}
	}

	/// <summary>A name → value table that can be looked up with or without case.</summary>
	public class HybridObjectStorage {
		readonly Dictionary<string, object> _Exact = new Dictionary<string, object>(StringComparer.Ordinal);
		readonly Dictionary<string, object> _IgnoreCase = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
		public void Add(string name, object value) {
			_Exact[name] = value;
			if (!_IgnoreCase.ContainsKey(name))
				_IgnoreCase.Add(name, value);
		}
		public bool Contains(string name, bool ignoreCase) {
			return name != null && (ignoreCase ? _IgnoreCase.ContainsKey(name) : _Exact.ContainsKey(name));
		}
		public object Get(string name, bool ignoreCase) {
			object result;
			if (name != null && (ignoreCase ? _IgnoreCase : _Exact).TryGetValue(name, out result))
				return result;
			return null;
		}
	}

	/// <summary>The symbols of a project: its types by full name, and ASP.NET base classes waiting for their declarations.</summary>
	public class ProjectSourceModelCache {
		readonly ProjectElement _Project;
		readonly Hashtable _ProjectSymbols = new Hashtable();
		readonly Hashtable _AspBaseClasses = new Hashtable();
		bool _SyncDisabled;
		public static bool UseSeparateMembersStorage { get; set; }
		public static bool LoadMembersOnDemand { get; set; }

		/// <summary>Writes element trees in binary form (each tree cut off from its parent).</summary>
		public static void Write(BinaryWriter writer, IElementCollection elements) {
			List<LanguageElement> trees = new List<LanguageElement>();
			foreach (IElement element in elements)
				trees.Add(element.ToLanguageElement());
			using (MemoryStream buffer = new MemoryStream()) {
				new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(buffer, trees);
				writer.Write((int)buffer.Length);
				writer.Write(buffer.ToArray());
			}
		}
		/// <summary>Reads trees that Write wrote; their parents are set again below each root.</summary>
		public static IElementCollection Read(BinaryReader reader, ProjectElement project, SourceFile file) {
			int length = reader.ReadInt32();
			List<LanguageElement> trees;
			using (MemoryStream buffer = new MemoryStream(reader.ReadBytes(length)))
				trees = (List<LanguageElement>)new System.Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(buffer);
			IElementCollection result = new IElementCollection();
			foreach (LanguageElement tree in trees) {
				tree.RestoreParents();
				if (file != null)
					tree.SetParent(file);
				result.Add(tree);
			}
			return result;
		}

		public ProjectSourceModelCache(ProjectElement project) { _Project = project; }
		public IProjectElement Project { get { return _Project; } }
		readonly SourceCacheManager _CacheManager = new SourceCacheManager();
		readonly Dictionary<string, NodeList> _MembersStorage = new Dictionary<string, NodeList>();
		public SourceCacheManager CacheManager { get { return _CacheManager; } }
		/// <summary>Separate members storage: the type's members are kept here, and the stream gets the key they are kept under.</summary>
		public void WriteMembers(ITypeElement type, NodeList members, BinaryWriter writer) {
			string key = type.FullName ?? string.Empty;
			NodeList stored = new NodeList();
			if (members != null)
				stored.AddRange(members);
			lock (_MembersStorage)
				_MembersStorage[key] = stored;
			writer.Write(key);
		}
		/// <summary>The members WriteMembers kept under the key read from the stream (an empty list when none are kept).</summary>
		public NodeList ReadMembers(ITypeElement type, BinaryReader reader) {
			string key = reader.ReadString();
			NodeList stored;
			lock (_MembersStorage)
				if (!_MembersStorage.TryGetValue(key, out stored))
					return new NodeList();
			NodeList result = new NodeList();
			result.AddRange(stored);
			return result;
		}
		public Hashtable ProjectSymbols { get { return _ProjectSymbols; } }
		public Hashtable AspBaseClasses { get { return _AspBaseClasses; } }
		public ICollection AspBaseClassesNames { get { return _AspBaseClasses.Keys; } }
		public void DisableSymbolsSync() { _SyncDisabled = true; }
		public void EnableSymbolsSync() { _SyncDisabled = false; }
		/// <summary>Fills the symbol table with the project's types.</summary>
		public void SyncProjectSymbols() {
			if (_SyncDisabled) return;
			_ProjectSymbols.Clear();
			foreach (TypeDeclaration type in _Project.AllTypes)
				_ProjectSymbols[type.FullName] = type;
		}
		/// <summary>The elements of the named file that the filter takes (top-down, without descending into taken ones).</summary>
		public IEnumerable<IElement> GetFileEnumerator(string fileName, IElementFilter filter) {
			SourceFile file = _Project.FindDiskFile(fileName);
			if (file == null) yield break;
			file.LoadCache();
			Queue<IElement> queue = new Queue<IElement>(((IElement)file).AllChildren);
			while (queue.Count > 0) {
				IElement element = queue.Dequeue();
				if (filter == null || filter.Apply(element)) {
					yield return element;
					continue;
				}
				if (element is INamespaceElement)
					foreach (IElement child in element.AllChildren)
						queue.Enqueue(child);
			}
		}
		/// <summary>The innermost element of file whose range holds point.</summary>
		public LanguageElement GetElementAtPoint(SourceFile file, SourcePoint point) {
			if (file == null) return null;
			LanguageElement result = null;
			foreach (LanguageElement element in file.AllDescendants())
				if (element.Range.Contains(point) && (result == null || result.Range.Contains(element.Range)))
					result = element;
			return result;
		}
		/// <summary>The element of the project's current tree that stands where element stood (same file, kind and name range).</summary>
		public IElement FindElementInSnapshotStructure(IElement element) {
			if (element == null || element.FirstFile == null) return element;
			SourceFile file = _Project.FindDiskFile(element.FirstFile.FilePath);
			if (file == null) return element;
			foreach (LanguageElement candidate in file.AllDescendants())
				if (candidate.ElementType == element.ElementType && candidate.Name == element.Name && candidate.FirstNameRange == (SourceRange)element.FirstNameRange)
					return candidate;
			return element;
		}
	}





	



	public interface IAspSourceFile : ISourceFile {
		System.Collections.Specialized.StringCollection IncludedStyleSheetFiles { get; }
		ISourceFile MasterPageFile { get; }
	}

	// statement kinds that callers test by interface
	public interface ICatchStatement : IStatement {
		IBaseVariable ExceptionVariable { get; }
	}
	public interface IFinallyStatement : IStatement { }
	public interface IForStatement : IStatement {
		IElementCollection Initializers { get; }
	}
	public interface IForEachStatement : IStatement {
		IBaseVariable LoopVariable { get; }
		IExpression Expression { get; }
	}
	public interface IWhileStatement : IStatement { }
	public interface IDoStatement : IStatement { }

	/// <summary>A call used as a statement: the called reference and the arguments are its own detail nodes (their parent is the statement).</summary>
	[Serializable]
	public class MethodCall : Statement, IWithArguments, ICallStatement, IHasArguments, IHasQualifier {
		public MethodCall() : base(LanguageElementType.ExpressionStatement) { }
		/// <summary>The statement of a call expression: it takes the call's reference and arguments.</summary>
		public MethodCall(MethodCallExpression call) : this() {
			if (call == null) return;
			foreach (LanguageElement detail in new List<LanguageElement>(System.Linq.Enumerable.Cast<LanguageElement>(call.DetailNodes)))
				AddDetailNode(detail);
			Name = call.Name;
		}
		/// <summary>A call of the called reference, with no arguments yet.</summary>
		public MethodCall(Expression qualifier) : this() {
			if (qualifier is MethodCallExpression) {
				foreach (LanguageElement detail in new List<LanguageElement>(System.Linq.Enumerable.Cast<LanguageElement>(qualifier.DetailNodes)))
					AddDetailNode(detail);
			} else
				Qualifier = qualifier;
		}
		IExpression ICallStatement.CalledExpression { get { return Qualifier; } }
		/// <summary>The called reference (the first detail node); the arguments follow it.</summary>
		public Expression Qualifier {
			get { return DetailNodeCount > 0 ? DetailNodes[0] as Expression : null; }
			set {
				Expression qualifier = value ?? new Expression(LanguageElementType.EmptyArgumentExpression);
				if (DetailNodeCount == 0) AddDetailNode(qualifier);
				else DetailNodes[0] = qualifier;
			}
		}
		public void AddArgument(Expression argument) {
			if (DetailNodeCount == 0) Qualifier = null;
			DetailNodes.Add(argument);
		}
		public int ArgumentsCount { get { return Math.Max(0, DetailNodeCount - 1); } }
		public static MethodCall FromMethodCallExpression(MethodCallExpression call) {
			if (call == null) return null;
			MethodCall result = new MethodCall(call);
			result.SetRange(call.Range);
			return result;
		}
		public ExpressionCollection Arguments {
			get {
				ExpressionCollection result = new ExpressionCollection();
				for (int i = 1; i < DetailNodeCount; i++)
					result.Add((Expression)DetailNodes[i]);
				return result;
			}
		}
		IExpressionCollection IWithArguments.Args { get { return Arguments; } }
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	public class ParametersHelperContext {
		/// <summary>Whether a variable whose first use inside the range assigns it may become an out parameter.</summary>
		public bool CheckFirstReferenceInsideIsReassignment { get; set; } = true;
	}

	/// <summary>Works out which variables a range of a member reads or writes from outside, as parameters of a method made of the range.</summary>
	public static class ParametersHelper {
		public static LanguageElementCollection CalculateRequiredParameters(LanguageElement scope, SourceRange range, object selection, object excluded,
			IDictionary<IElement, IElement> paramToDeclarationMap, ParametersHelperContext context, out LanguageElement resultParams) {
			resultParams = null;
			LanguageElementCollection result = new LanguageElementCollection();
			if (scope == null)
				return result;
			List<IElement> declarations = new List<IElement>();
			Dictionary<IElement, List<LanguageElement>> inside = new Dictionary<IElement, List<LanguageElement>>();
			Dictionary<IElement, bool> usedAfter = new Dictionary<IElement, bool>();
			foreach (LanguageElement element in scope.AllDescendants()) {
				ReferenceExpressionBase reference = element as ReferenceExpressionBase;
				if (reference == null || reference.Qualifier != null || reference is TypeReferenceExpression || reference is MethodReferenceExpression)
					continue;
				IElement declaration = LocalDeclarations.Find(reference);
				if (!(declaration is BaseVariable) || declaration is Field)
					continue;
				// declared inside the range: the new method declares it itself
				if (range.Contains(((BaseVariable)declaration).Range.Start))
					continue;
				if (range.Contains(reference.Range.Start)) {
					if (!inside.ContainsKey(declaration)) {
						inside.Add(declaration, new List<LanguageElement>());
						declarations.Add(declaration);
					}
					inside[declaration].Add(reference);
				} else if (reference.Range.Start > range.End)
					usedAfter[declaration] = true;
			}
			foreach (IElement declaration in declarations) {
				BaseVariable variable = (BaseVariable)declaration;
				Param parameter = new Param(variable.MemberType, variable.Name);
				if (variable.MemberTypeReference != null)
					parameter.MemberTypeReference = (TypeReferenceExpression)variable.MemberTypeReference.Clone();
				bool written = false, firstIsWrite = false;
				for (int i = 0; i < inside[declaration].Count; i++) {
					bool write = IsWrite(inside[declaration][i]);
					written |= write;
					if (i == 0) firstIsWrite = write;
				}
				if (written && usedAfter.ContainsKey(declaration))
					parameter.Direction = firstIsWrite && context != null && context.CheckFirstReferenceInsideIsReassignment ? ArgumentDirection.Out : ArgumentDirection.Ref;
				else if (declaration is Param)
					parameter.Direction = ((Param)declaration).Direction == ArgumentDirection.ParamArray ? ArgumentDirection.None : ((Param)declaration).Direction;
				if (paramToDeclarationMap != null)
					paramToDeclarationMap[parameter] = declaration;
				result.Add(parameter);
			}
			return result;
		}
		/// <summary>True when the reference is assigned (left side, ++/--, out or ref argument).</summary>
		static bool IsWrite(LanguageElement reference) {
			LanguageElement parent = reference.Parent;
			Assignment assignment = parent as Assignment;
			if (assignment != null) return assignment.LeftSide == reference;
			AssignmentExpression assignmentExpression = parent as AssignmentExpression;
			if (assignmentExpression != null) return assignmentExpression.LeftSide == reference;
			UnaryOperatorExpression unary = parent as UnaryOperatorExpression;
			if (unary != null) return unary.UnaryOperator == UnaryOperatorType.Increment || unary.UnaryOperator == UnaryOperatorType.Decrement;
			ArgumentDirectionExpression argument = parent as ArgumentDirectionExpression;
			return argument != null && (argument.Direction == ArgumentDirection.Out || argument.Direction == ArgumentDirection.Ref);
		}
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Takes the references whose range lies inside a range.</summary>
	public class ReferenceFilter : ElementFilterBase {
		readonly SourceRange _Range;
		public ReferenceFilter(SourceRange range) { _Range = range; }
		public override bool Apply(IElement element) {
			return element is IReferenceExpression && _Range.Contains(((SourceRange)element.FirstRange).Start);
		}
	}
}
