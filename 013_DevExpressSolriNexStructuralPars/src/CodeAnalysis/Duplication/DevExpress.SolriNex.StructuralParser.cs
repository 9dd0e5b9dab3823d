/*
 * Supports duplicate-code detection in four parts. A vector class assigns 44 syntax node kinds
 * fixed component positions 0 to 43. Two resolver providers supply resolvers, scope resolution,
 * reference searches and per-member variable caches: one builds everything fresh on each request,
 * the other memoizes scope results by enclosing type and variable caches by member. A chain of
 * abstract rule classes narrows normalization first to members and then to their locals and
 * parameters. Provider classes yield the concrete rules in the order they are to be applied.
 */
#region Using Directives

using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using System.Collections;
using System.Linq;

using EnvDTE;

using VSLangProj;

using DevExpress.SolriNex.Common;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.ZenmeRix.Parser;

#endregion
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
  /// <summary>
  /// Defines which node kinds make up the duplicate-code vector and the position each kind takes in
  /// it.
  /// </summary>
  public class LanguageElementDuplicateCodeVectorData : BaseDuplicateCodeVectorData {
    /// <summary>
    /// Position i in this array must equal the index GetComponentIndex returns for that kind, e.g.
    /// ArgumentList is first and maps to 0, TryStatement is 44th and maps to 43. Adding or
    /// reordering a kind means changing both places. The elements are boxed enum values, which is
    /// why GetRelevantNodeTypes casts them back.
    /// </summary>
    private static readonly object[] _Types = new object[] {
      LanguageElementType.ArgumentList,
      LanguageElementType.ArrayInitializationListExpression,
      LanguageElementType.ArrayIteratorExpression,
      LanguageElementType.AssignmentExpression,
      LanguageElementType.AssignmentStatement,
      LanguageElementType.Attribute,
      LanguageElementType.CaseClause,
      LanguageElementType.CatchClause,
      LanguageElementType.CharToken,
      LanguageElementType.CodeBlock,
      LanguageElementType.ConditionalExpression,
      LanguageElementType.ConstructorInitializer,
      LanguageElementType.DeclareStatement,
      LanguageElementType.DereferenceExpression,
      LanguageElementType.DoStatement,
      LanguageElementType.ExpressionStatement,
      LanguageElementType.ForEachStatement,
      LanguageElementType.ForStatement,
      LanguageElementType.FromClause,
      LanguageElementType.IfElseIfStatement,
      LanguageElementType.IfElseStatement,
      LanguageElementType.IfStatement,
      LanguageElementType.JoinClause,
      LanguageElementType.LetClause,
      LanguageElementType.LetClauseValue,
      LanguageElementType.MethodReferenceExpression,
      LanguageElementType.NamedToken,
      LanguageElementType.NamespaceReference,
      LanguageElementType.NewExpression,
      LanguageElementType.OptionalArgumentExpression,
      LanguageElementType.ParenthesizedExpression,
      LanguageElementType.PrimitiveExpression,
      LanguageElementType.PropertyReferenceExpression,
      LanguageElementType.Query,
      LanguageElementType.RangeVariableExpression,
      LanguageElementType.ReturnStatement,
      LanguageElementType.SelectClause,
      LanguageElementType.SimpleAssignmentExpression,
      LanguageElementType.PostfixUnaryOperatorExpression,
      LanguageElementType.PrefixUnaryOperatorExpression,
      LanguageElementType.TakeStatement,
      LanguageElementType.ThrowStatement,
      LanguageElementType.ToToken,
      LanguageElementType.TryStatement
      };
    /// <summary>
    /// Hands the same boxed kind list to the base class, so the base and GetComponentIndex work
    /// from one set.
    /// </summary>
    public LanguageElementDuplicateCodeVectorData()
      : base(_Types) {
    }
    /// <summary>
    /// Enumerates lazily, unboxing each entry; every entry is a LanguageElementType, so the cast
    /// cannot fail.
    /// </summary>
    public IEnumerable<LanguageElementType> GetRelevantNodeTypes() {
      foreach (object type in _Types) {
        yield return (LanguageElementType)type;
      }
    }
    public override int GetComponentIndex(object componentKey) {
      // Unboxing throws if componentKey is null or is not a LanguageElementType, so callers must
      // pass node kinds only.
      LanguageElementType e = (LanguageElementType)componentKey;
      // The switch mirrors the order of _Types one for one, giving a constant-time lookup instead
      // of searching the array.
      switch (e) {
        case LanguageElementType.ArgumentList: return 0;
        case LanguageElementType.ArrayInitializationListExpression: return 1;
        case LanguageElementType.ArrayIteratorExpression: return 2;
        case LanguageElementType.AssignmentExpression: return 3;
        case LanguageElementType.AssignmentStatement: return 4;
        case LanguageElementType.Attribute: return 5;
        case LanguageElementType.CaseClause: return 6;
        case LanguageElementType.CatchClause: return 7;
        case LanguageElementType.CharToken: return 8;
        case LanguageElementType.CodeBlock: return 9;
        case LanguageElementType.ConditionalExpression: return 10;
        case LanguageElementType.ConstructorInitializer: return 11;
        case LanguageElementType.DeclareStatement: return 12;
        case LanguageElementType.DereferenceExpression: return 13;
        case LanguageElementType.DoStatement: return 14;
        case LanguageElementType.ExpressionStatement: return 15;
        case LanguageElementType.ForEachStatement: return 16;
        case LanguageElementType.ForStatement: return 17;
        case LanguageElementType.FromClause: return 18;
        case LanguageElementType.IfElseIfStatement: return 19;
        case LanguageElementType.IfElseStatement: return 20;
        case LanguageElementType.IfStatement: return 21;
        case LanguageElementType.JoinClause: return 22;
        case LanguageElementType.LetClause: return 23;
        case LanguageElementType.LetClauseValue: return 24;
        case LanguageElementType.MethodReferenceExpression: return 25;
        case LanguageElementType.NamedToken: return 26;
        case LanguageElementType.NamespaceReference: return 27;
        case LanguageElementType.NewExpression: return 28;
        case LanguageElementType.OptionalArgumentExpression: return 29;
        case LanguageElementType.ParenthesizedExpression: return 30;
        case LanguageElementType.PrimitiveExpression: return 31;
        case LanguageElementType.PropertyReferenceExpression: return 32;
        case LanguageElementType.Query: return 33;
        case LanguageElementType.RangeVariableExpression: return 34;
        case LanguageElementType.ReturnStatement: return 35;
        case LanguageElementType.SelectClause: return 36;
        case LanguageElementType.SimpleAssignmentExpression: return 37;
        case LanguageElementType.PostfixUnaryOperatorExpression: return 38;
        case LanguageElementType.PrefixUnaryOperatorExpression: return 39;
        case LanguageElementType.TakeStatement: return 40;
        case LanguageElementType.ThrowStatement: return 41;
        case LanguageElementType.ToToken: return 42;
        case LanguageElementType.TryStatement: return 43;

        // Any kind outside the list, such as a while statement, yields -1, meaning it has no
        // component in the vector.
        default: return -1;
      }
    }
  }
}
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
  /// <summary>
  /// Resolver provider with no memoization: every request builds a new resolver and resolving
  /// cache, so results never carry over between calls, and VariablesCacheMap exposes no map.
  /// </summary>
  public class BlockNormalizationResolverProvider : INormalizationResolverProvider {
    /// <summary>
    /// Holds only the resolver most recently created by RequestResolver; each request overwrites
    /// it.
    /// </summary>
    private ISourceTreeResolver _CachedResolver;
    public BlockNormalizationResolverProvider() {
    }

    /// <summary>
    /// Finds the member that owns element. A non-local member is its own key; anything else uses
    /// its nearest method, property or event. If that member's parent is a property or event, the
    /// key moves up to it, so everything nested under a property's or event's child members shares
    /// one key. element must not be null, because the else branch dereferences it.
    /// </summary>
    private IElement GetMemberKey(IElement element) {
      IElement result = null;
      if (element is IMemberElement && !(element is ILocalDeclaration)) {
        result = element;
      } else {
        result = element.ParentMethodOrPropertyOrEvent;
      }
      if (result != null) {
        if (result.Parent is IPropertyElement || result.Parent is IEventElement) {
          result = result.Parent;
        }
      }
      return result;
    }
    /// <summary>
    /// Each call creates a new SourceTreeResolver with its own fresh resolving cache, so no
    /// resolved state is shared between calls.
    /// </summary>
    public ISourceTreeResolver RequestResolver() {
      SourceTreeResolver resolver = new SourceTreeResolver();
      IResolvingCache cache = SourceModelUtils.CreateResolvingCache();
      resolver.SetResolvingCache(cache);
      _CachedResolver = resolver;
      return _CachedResolver;
    }
    /// <summary>
    /// Resolves the scope of the given element itself, with a fresh resolver every time; the
    /// caching provider resolves the enclosing type instead.
    /// </summary>
    public ScopeResolveResult RequestResolvedScope(IElement element) {
      if (element == null) {
        return null;
      }
      IElementFilter baseFilter = new ReferenceExpressionBaseFilter();
      ScopeReferencesResolver scopeResolver = new ScopeReferencesResolver(baseFilter, 
        ScopeReferencesFlags.ResolveTypes
      );
      bool languageElementsOnly = false;
      // Only LiteElement instances are resolved with the languageElementsOnly flag set.
      if (element is LiteElement) {
        languageElementsOnly = true;
      }
      ISourceTreeResolver resolver = RequestResolver();
      ScopeResolveResult result = scopeResolver.Resolve(element, languageElementsOnly, resolver);
      return result;
    }
    
    /// <summary>
    /// Collects the parameters and locals of memberScope into a new VariablesCache bound to this
    /// provider. It returns null for a null scope.
    /// </summary>
    public VariablesCache BuildVariablesCache(IElement memberScope) {
      if (memberScope == null) {
        return null;
      }
      ISourceTreeResolver resolver = RequestResolver();
      // The sibling helper cache is cleared for memberScope only when the fresh cache is the
      // concrete ResolvingCache type; any other implementation skips this step.
      ResolvingCache cache = resolver.GetResolvingCache() as ResolvingCache;
      if (cache != null) {
        cache.ClearSiblingHelperCache(memberScope);
      }
      IEnumerable<IElement> paramsAndLocals = NormalizationUtils.GetParamsAndLocals(memberScope);
      IEnumerable<IBaseVariable> variables = NormalizationUtils.ConvertToList<IBaseVariable>(paramsAndLocals);
      return new VariablesCache(this, memberScope, variables);
    }
    /// <summary>
    /// Maps element to its owning member first, so any element inside one member yields a cache for
    /// that whole member. A null member key becomes null through BuildVariablesCache.
    /// </summary>
    public VariablesCache RequestVariablesCache(IElement element) {
      if (element == null) {
        return null;
      }
      IElement memberScope = GetMemberKey(element);
      return BuildVariablesCache(memberScope);
    }
    public IElement GetFirstDeclaration(IExpression expr) {
      ISourceTreeResolver resolver = RequestResolver();      
      return resolver.FindFirstDeclaration(expr);
    }
    /// <summary>
    /// Asks GetReferences for at most one result and returns the first of it.
    /// </summary>
    public IElement GetFirstReference(IElement scope, IBaseVariable variable) {
      IEnumerable<IElement> references = this.GetReferences(scope, variable, 1);
      return NormalizationUtils.FirstOrDefault(references);
    }
    /// <summary>
    /// Passes -1 as the count to the three-argument overload.
    /// </summary>
    public IEnumerable<IElement> GetReferences(IElement scope, IBaseVariable local) {
      return GetReferences(scope, local, -1);
    }
    public IEnumerable<IElement> GetReferences(IElement scope, IBaseVariable local,
      int count) {
      // Each search gets its own new resolver. The searcher is told that the resolver comes from
      // outside, and filters, project cache use and reference-location checks are switched off.
      ISourceTreeResolver resolver = RequestResolver();
      ReferenceSearcher searcher = new ReferenceSearcher(resolver);
      searcher.UseFilters = false;
      searcher.UseProjectCache = false;
      searcher.CheckReferenceLocation = false;
      searcher.UsesExternalResolver = true;
      return searcher.FindLiteReferences(scope, local, count);
    }
    /// <summary>
    /// Always null here; only the caching provider exposes its member-to-cache map.
    /// </summary>
    public IEnumerable<KeyValuePair<IElement, VariablesCache>> VariablesCacheMap {
      get { return null; }
    }
  }
}
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
  /// <summary>
  /// Resolver provider that memoizes results for its own lifetime. Scope results are keyed by
  /// enclosing type and variable caches by owning member. Entries are only added, never removed, so
  /// each key is computed once per provider instance.
  /// </summary>
  public class CachingNormalizationResolverProvider : INormalizationResolverProvider {
    private ISourceTreeResolver _CachedResolver;
    /// <summary>
    /// Keyed by ParentType, so all elements within one type share a single resolved scope.
    /// </summary>
    private Dictionary<IElement, ScopeResolveResult> _ResolvedScopeCache;
    /// <summary>
    /// Keyed by the member key from GetMemberKey; the live dictionary is also exposed through
    /// VariablesCacheMap.
    /// </summary>
    private Dictionary<IElement, VariablesCache> _VariablesCacheMap;
    public CachingNormalizationResolverProvider() {
      _ResolvedScopeCache = new Dictionary<IElement, ScopeResolveResult>();
      _VariablesCacheMap = new Dictionary<IElement, VariablesCache>();
    }
    /// <summary>
    /// The type key is the element's ParentType; it is null for a null element or for an element
    /// without an enclosing type.
    /// </summary>
    private IElement GetTypeKey(IElement element) {
      if (element == null) {
        return null;
      }
      return element.ParentType;
    }
    /// <summary>
    /// Same rule as in the block provider: a non-local member keys itself, anything else keys its
    /// nearest method, property or event, and a parent property or event takes over as the key.
    /// </summary>
    private IElement GetMemberKey(IElement element) {
      IElement result = null;
      if (element is IMemberElement && !(element is ILocalDeclaration)) {
        result = element;
      } else {
        result = element.ParentMethodOrPropertyOrEvent;
      }
      if (result != null) {
        if (result.Parent is IPropertyElement || result.Parent is IEventElement) {
          result = result.Parent;
        }
      }
      return result;
    }
    public ISourceTreeResolver RequestResolver() {
      SourceTreeResolver resolver = new SourceTreeResolver();
      IResolvingCache cache = SourceModelUtils.CreateResolvingCache();
      resolver.SetResolvingCache(cache);
      _CachedResolver = resolver;
      return _CachedResolver;
    }
    /// <summary>
    /// Looks up the member key, returns the stored cache on a hit, and otherwise builds and stores
    /// one. A null result is not stored, so that member is rebuilt on the next request.
    /// </summary>
    public VariablesCache RequestVariablesCache(IElement element) {
      if (element == null) {
        return null;
      }
      IElement memberKey = GetMemberKey(element);
      if (memberKey == null) {
        return null;
      }
      VariablesCache result;
      if (_VariablesCacheMap.TryGetValue(memberKey, out result)) {
        return result;
      }
      result = BuildVariablesCache(memberKey);
      if (memberKey != null && result != null) {
        _VariablesCacheMap.Add(memberKey, result);
      }
      return result;
    }
    /// <summary>
    /// Unlike the block provider, this build does not clear any sibling helper cache before
    /// collecting parameters and locals.
    /// </summary>
    public VariablesCache BuildVariablesCache(IElement memberScope) {
      if (memberScope == null) {
        return null;
      }
      IEnumerable<IElement> paramsAndLocals = NormalizationUtils.GetParamsAndLocals(memberScope);
      IEnumerable<IBaseVariable> variables = NormalizationUtils.ConvertToList<IBaseVariable>(paramsAndLocals);
      return new VariablesCache(this, memberScope, variables);
    }
    /// <summary>
    /// Resolves the whole enclosing type once, not the element. For example, two statements in the
    /// same class trigger one Resolve call, and the second request is served from
    /// _ResolvedScopeCache. An element with no parent type returns null and is not stored.
    /// </summary>
    public ScopeResolveResult RequestResolvedScope(IElement element) {
      if (element == null) {
        return null;
      }
      IElement key = GetTypeKey(element);
      if (key == null) {
        return null;
      }
      ScopeResolveResult result;
      if (_ResolvedScopeCache.TryGetValue(key, out result)) {
        return result;
      }
      IElementFilter baseFilter = new ReferenceExpressionBaseFilter();
      ScopeReferencesResolver scopeResolver = new ScopeReferencesResolver(baseFilter,
        ScopeReferencesFlags.ResolveTypes
      );
      ISourceTreeResolver resolver = RequestResolver();
      // The flag is always false here, whatever kind of element was requested.
      result = scopeResolver.Resolve(key, false, resolver);
      // Add follows a failed TryGetValue, so the key is new at this point and Add cannot hit a
      // duplicate.
      _ResolvedScopeCache.Add(key, result);
      return result;
    }
    public IElement GetFirstDeclaration(IExpression expr) {
      ISourceTreeResolver resolver = RequestResolver();      
      return resolver.FindFirstDeclaration(expr);
    }
    public IElement GetFirstReference(IElement scope, IBaseVariable variable) {
      IEnumerable<IElement> references = this.GetReferences(scope, variable, 1);
      return NormalizationUtils.FirstOrDefault(references);
    }
    public IEnumerable<IElement> GetReferences(IElement scope, IBaseVariable local) {
      return GetReferences(scope, local, -1);
    }
    /// <summary>
    /// Builds a new resolver per search with filters, project cache and location checks off, the
    /// same as the block provider; reference searches are not memoized.
    /// </summary>
    public IEnumerable<IElement> GetReferences(IElement scope, IBaseVariable local, 
      int count) {
      ISourceTreeResolver resolver = RequestResolver();
      ReferenceSearcher searcher = new ReferenceSearcher(resolver);
      searcher.UseFilters = false;
      searcher.UseProjectCache = false;
      searcher.CheckReferenceLocation = false;
      searcher.UsesExternalResolver = true;
      return searcher.FindLiteReferences(scope, local, count);
    }
    public IEnumerable<KeyValuePair<IElement, VariablesCache>> VariablesCacheMap {
      get { return _VariablesCacheMap; }
    }
  }
}
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
  /// <summary>
  /// Base for normalization rules. By default Execute returns null, every element is supported, and
  /// the mode is a single pass. Subclasses that use Normalizer need it assigned before Execute
  /// runs.
  /// </summary>
  public abstract class NormalizationRule : INormalizationRule{
    private SourceTreeNormalizer _Normalizer;
    public virtual IElement Execute(IElement element) {
      return null;
    }
    public virtual bool Supports(IElement element) {
      return true;
    }
    public virtual SourceTreeEnumerationMode EnumerationMode {
      get { return SourceTreeEnumerationMode.SinglePass; }
    }
    public SourceTreeNormalizer Normalizer {
      get { return _Normalizer; }
      set {
        _Normalizer = value;
      }
    }    
    /// <summary>
    /// For example, a CleanVariablesNormalizationRule prints as "Type:
    /// CleanVariablesNormalizationRule Mode:SinglePass".
    /// </summary>
    public override string ToString() {
      return string.Format("Type: {0} Mode:{1}", this.GetType().Name, 
        EnumerationMode);
    }
  }
}

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
  /// <summary>
  /// Narrows a rule to whole members. If element lies inside a method, property or event, only that
  /// member is processed and its result returned. Otherwise every method, property, event and field
  /// under element is processed in turn, their results are discarded, and element itself is
  /// returned.
  /// </summary>
  public class SinglePassMemberNormalizationRule : NormalizationRule {
    protected virtual IElement ExecuteForMember(IElement element) {
      return null;
    }
    /// <summary>
    /// Collects the methods, properties, events and fields found under element; a null element
    /// gives an empty list.
    /// </summary>
    private List<IElement> GetElementsToNormalize(IElement element) {
      List<IElement> memberElements = new List<IElement>();
      if (element == null) {
        return memberElements;
      }
      PredicateElementFilter filter = new PredicateElementFilter(
        delegate(IElement e) {
          return ElementFilters.IsMethod(e) || ElementFilters.IsProperty(e) ||
            ElementFilters.IsEvent(e) || ElementFilters.IsField(e);
        }
      );
      IElementCollection collection = ElementCollector.Collect(element, filter);
      memberElements.AddRange(collection);
      return memberElements;
    }
    /// <summary>
    /// Requests the member's variables cache from the normalizer and passes it on.
    /// </summary>
    private void AssertLocalsParent(IElement member) {
      VariablesCache cache = Normalizer.RequestVariablesCache(member);
      AssertLocalsParent(cache);
    }
    private void AssertLocalsParent(VariablesCache cache) {
    }
    public override IElement Execute(IElement element) {
      // ParentMethodOrPropertyOrEvent decides the path: non-null means element sits inside a
      // single member, and null means a broader node such as a type.
      IElement memberRoot = element.ParentMethodOrPropertyOrEvent;
      if (memberRoot != null) {
        IElement result = ExecuteForMember(memberRoot);
        AssertLocalsParent(memberRoot);
        return result;
      }
      List<IElement> elementsToNormalize = GetElementsToNormalize(element);
      foreach (IElement item in elementsToNormalize) {
        ExecuteForMember(item);
        AssertLocalsParent(item);
      }
      return element;
    }
  }
}

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
  /// <summary>
  /// Base for rules that rewrite a member's locals. ExecuteForMember fetches the member's variables
  /// cache, skips the member when there is none, and hands it to ProcessLocals. The remaining
  /// helpers classify where a variable reference sits, for use by subclasses.
  /// </summary>
  public abstract class LocalsNormalizationRule : SinglePassMemberNormalizationRule {
    protected abstract void ProcessLocals(IElement element, VariablesCache variablesCache);
    public LocalsNormalizationRule() {}
    /// <summary>
    /// Counts for, foreach, while and do statements as loops; null is not a loop.
    /// </summary>
    private bool IsLoop(IElement element) {
      if (element == null) {
        return false;
      }
      return element is IForStatement || element is IForEachStatement ||
        element is IWhileStatement || element is IDoStatement;
    }
    /// <summary>
    /// With checkSelf set, a loop element returns itself. Otherwise the walk climbs parents to the
    /// nearest enclosing loop and returns null on reaching a member boundary first. For example, a
    /// reference in a for loop inside a method gives the for, while a reference directly in the
    /// method body gives null.
    /// </summary>
    private IElement GetParentLoop(IElement element, bool checkSelf) {
      if (IsLoop(element)) {
        if (checkSelf) {
          return element;
        }
      }
      element = element.Parent;
      while (element != null && !IsLoop(element)) {
        if (ElementFilters.IsMember(element)) {
          return null;
        }
        element = element.Parent;
      }
      return element;
    }    
    protected override IElement ExecuteForMember(IElement element) {
      VariablesCache cache = this.Normalizer.RequestVariablesCache(element);
      if (cache == null) {
        return element;
      }
      this.ProcessLocals(element, cache);
      return element;
    }
    /// <summary>
    /// Returns the outermost loop around startElement that does not also contain the declaration.
    /// For example, with a local declared inside an outer for and referenced in a nested foreach,
    /// the first step records the foreach, the next finds that the for contains the declaration,
    /// and the foreach is returned. A declaration outside all loops yields the outermost loop, and
    /// no enclosing loop yields null.
    /// </summary>
    protected IElement GetParentLoopAfterDeclaration(IElement startElement, 
      IBaseVariable declaration) {
      IElement lastLoop = null;
      for (IElement loop = GetParentLoop(startElement, true);
        loop != null; loop = GetParentLoop(loop, false)) {
        if (declaration.IsParentedBy(loop)) {
          return lastLoop;
        }
        lastLoop = loop;
      }
      return lastLoop;
    }
    /// <summary>
    /// Climbs through nested parentheses to the outermost wrapper. For x in ((x)) this returns the
    /// outer parenthesized expression; an unwrapped element is returned as is.
    /// </summary>
    protected IElement GetLastParenthesizedExpressionIfNeeded(IElement element) {
      IParenthesizedExpression P = element.Parent as IParenthesizedExpression;
      if (P != null) {
        return GetLastParenthesizedExpressionIfNeeded(P);
      }
      return element;
    }
    /// <summary>
    /// Returns the assignment statement only when the reference, after parentheses are unwrapped,
    /// is its left side. So x in (x) = 5 matches, while x in y = x does not.
    /// </summary>
    protected IAssignmentStatement GetInitializationAssignment(IElement reference) {
      if(reference != null) {
        reference = this.GetLastParenthesizedExpressionIfNeeded(reference);
        IAssignmentStatement assignment = reference.Parent as IAssignmentStatement;
        if(assignment != null && assignment.LeftSide == reference) {
          return assignment;
        }
      }
      return null;
    }
    /// <summary>
    /// Same test as GetInitializationAssignment, but for assignment expressions instead of
    /// assignment statements.
    /// </summary>
    protected IAssignmentExpression GetInitializationAssignmentExpression(IElement reference) {
      if(reference != null)
      {
        reference = this.GetLastParenthesizedExpressionIfNeeded(reference);
        IAssignmentExpression assignment = reference.Parent as IAssignmentExpression;
        if(assignment != null && assignment.LeftSide == reference)
        {
          return assignment;
        }
      }
      return null;
    }
    /// <summary>
    /// Accepts only prefix and postfix forms such as x++ or --x. Any other unary operator element
    /// type is rejected.
    /// </summary>
    protected IUnaryOperatorExpression GetUnaryOperator(IElement reference) {
      if (reference != null) {
        reference = this.GetLastParenthesizedExpressionIfNeeded(reference);
        IUnaryOperatorExpression unaryOperator = reference.Parent as IUnaryOperatorExpression;
        if (unaryOperator != null) {
          if (unaryOperator.ElementType == LanguageElementType.PostfixUnaryOperatorExpression ||
            unaryOperator.ElementType == LanguageElementType.PrefixUnaryOperatorExpression) {
            return unaryOperator;
          }
        }
      }
      return null;
    }
    /// <summary>
    /// Accepts only out and ref arguments; a reference passed by value returns null.
    /// </summary>
    protected IArgumentDirectionExpression GetArgumentDirectionExpression(IElement reference) {
      if (reference != null) {
        reference = this.GetLastParenthesizedExpressionIfNeeded(reference);
        IArgumentDirectionExpression argumentDirectionExpression = reference.Parent as IArgumentDirectionExpression;
        if (argumentDirectionExpression != null) {
          if (argumentDirectionExpression.Direction == ArgumentDirection.Out ||
            argumentDirectionExpression.Direction == ArgumentDirection.Ref) {
            return argumentDirectionExpression;
          }
        }
      }
      return null;
    }

    protected bool InAssignment(IElement reference) {
      return this.GetInitializationAssignment(reference) != null;
    }
    protected bool InAssignmentExpression(IElement reference) {
      return this.GetInitializationAssignmentExpression(reference) != null;
    }
    protected bool InUnaryOperator(IElement reference) {
      return this.GetUnaryOperator(reference) != null;
    }
    protected bool InArgumentDirectionExpression(IElement reference) {
      return this.GetArgumentDirectionExpression(reference) != null;
    }
    /// <summary>
    /// Unlike the other checks, this one does not unwrap parentheses and looks only at the
    /// immediate parent.
    /// </summary>
    protected bool InMethodReferenceExpression(IElement reference) {
      if (reference == null) {
        return false;
      }
      return reference.Parent is IMethodReferenceExpression;
    }
  }  
}

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
  /// <summary>
  /// Targets locals whose name matches a parameter of the same member. A declaration without an
  /// initializer is removed outright, and one with an initializer becomes a plain assignment to
  /// that name.
  /// </summary>
  public class CleanVariablesNormalizationRule : LocalsNormalizationRule {
    /// <summary>
    /// Builds an assignment covering the declaration's ranges, with the name on the left and a
    /// clone of the initializer on the right; for example int a = b + 1 becomes a = b + 1.
    /// References to the old initializer are redirected, in the variables cache and the normalizer
    /// context, before the declaration leaves the cache and the tree, so those maps point at the
    /// new expression.
    /// </summary>
    private void ConvertVariableToAssignment(VariablesCache cache, IVariableDeclarationStatement initializedVariable) {
      if (initializedVariable == null) {
        return;
      }
      Assignment assignment = new Assignment();
      NormalizationUtils.SetRanges(assignment, initializedVariable);
      assignment.SetLeftSide(new ElementReferenceExpression(initializedVariable.Name));
      IExpression expr = initializedVariable.Expression;
      IExpression clonedExpr;
      Expression loopingExpr;
      // Without an initializer, the assignment keeps only its left side; a clone that does not
      // convert to an Expression is likewise left unset.
      if (expr != null) {
        clonedExpr = this.Normalizer.CloneElement(expr) as IExpression;
        loopingExpr = NormalizationUtils.ConvertToLanguageElement(clonedExpr) as Expression;
        if (loopingExpr != null) {
          assignment.SetExpression(loopingExpr);
        }
      }
      IElement loopingElement = NormalizationUtils.ReduceToCommonType(initializedVariable, assignment);      
      IAssignmentStatement loopedStatement = loopingElement as IAssignmentStatement;
      cache.ReplaceReferences(initializedVariable.Expression, loopedStatement.Expression);
      if (this.Normalizer.Context != null) {
        this.Normalizer.Context.ReplaceInlinedExpression(initializedVariable.Expression, 
          loopedStatement.Expression);
      }
      cache.RemoveDeclaration(initializedVariable);
      NormalizationUtils.ReplaceChildElement(initializedVariable, loopingElement);
    }
    /// <summary>
    /// A declaration without an initializer (int a;) or any local that is not a variable
    /// declaration statement is removed from both the cache and the tree. Only initialized
    /// declarations are converted into assignments.
    /// </summary>
    private void CleanVariable(VariablesCache cache, IBaseVariable local) {
      IVariableDeclarationStatement varDeclaration = local as IVariableDeclarationStatement;
      if (varDeclaration == null || varDeclaration.Expression == null) {
        cache.RemoveDeclaration(local, true);
        NormalizationUtils.RemoveChildElement(local);
        return;
      }
      ConvertVariableToAssignment(cache, varDeclaration);
    }
    /// <summary>
    /// Gathers parameter names into a set, removing each parameter from the working list so that
    /// parameters themselves are never cleaned. It then cleans every remaining local whose name is
    /// in the set.
    /// </summary>
    protected override void ProcessLocals(IElement element, VariablesCache cache) {
      List<IBaseVariable> locals = NormalizationUtils.ConvertToList<IBaseVariable>(cache);
      List<IParameterElement> parameters = NormalizationUtils.GetParametersList(cache);
      DictionaryBasedHashSet<string> parameterNames = new DictionaryBasedHashSet<string>();
      foreach (IParameterElement parameter in parameters) {
        // The Contains check keeps a repeated parameter name from being added twice.
        if (!parameterNames.Contains(parameter.Name)) {
          parameterNames.Add(parameter.Name);
        }
        locals.Remove(parameter as IBaseVariable);
      }
      foreach (IBaseVariable local in locals) {
        if (parameterNames.Contains(local.Name)) {
          CleanVariable(cache, local);
        }
      }
    }
  }
}

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
  /// <summary>
  /// Each Get enumeration yields new rule instances lazily, in the order they are to be applied.
  /// </summary>
  public abstract class NormalizationRulesProvider {
    public abstract IEnumerable<INormalizationRule> Get();
  }
  /// <summary>
  /// Starts by removing empty statements and renames locals only. It includes neither
  /// CleanVariablesNormalizationRule nor RemoveUnusedLocalsNormalizationRule.
  /// </summary>
  public class ConsolidationNormalizationRulesProvider : NormalizationRulesProvider {
    public override IEnumerable<INormalizationRule> Get() {
      yield return new RemoveEmptyStatementNormalizationRule();
      yield return new MemberQualificationRule();
      yield return new SortLocalsNormalizationRule();
      yield return new MoveInitizationToDeclarationNormalizationRule();
      yield return new InlineTempsNormalizationRule();
      yield return new SortParametersNormalizationRule();
      yield return new RenameLocalsNormalizationRule();
    }    
  }
  /// <summary>
  /// Qualifies members first and ends by renaming both locals and parameters; temp inlining is on
  /// unless UseInlineTemps is cleared.
  /// </summary>
  public class DefaultNormalizationRulesProvider : NormalizationRulesProvider {
    public DefaultNormalizationRulesProvider() {
      UseInlineTemps = true;
    }
    public override IEnumerable<INormalizationRule> Get() {
      yield return new MemberQualificationRule();
      yield return new SortLocalsNormalizationRule();
      yield return new MoveInitizationToDeclarationNormalizationRule();
      // Because Get is an iterator, UseInlineTemps is read while the sequence is enumerated, not
      // when Get is called.
      if (UseInlineTemps) {
        yield return new InlineTempsNormalizationRule();
      }
      yield return new CleanVariablesNormalizationRule();
      yield return new RemoveUnusedLocalsNormalizationRule();
      yield return new SortParametersNormalizationRule();
      yield return new RenameLocalsAndParamsNormalizationRule();
    }
    public bool UseInlineTemps { get; set; }
  }
  /// <summary>
  /// Applies structural rewrites first (block and empty statement removal, expression
  /// simplification, if/else reversal, assignment expansion), then the locals rules, and finally
  /// parameter sorting and local renaming limited to BlockRange. Unlike the default provider, it
  /// yields no MemberQualificationRule.
  /// </summary>
  public class BlockNormalizationRulesProvider : NormalizationRulesProvider {
    public BlockNormalizationRulesProvider() {
      UseInlineTemps = true;
    }
    public override IEnumerable<INormalizationRule> Get() {
      yield return new RemoveBlockStatementNormalizationRule();
      yield return new RemoveEmptyStatementNormalizationRule();
      yield return new SimplifyExpressionNormalizationRule();
      yield return new ReverseIfElseNormalizationRule();
      yield return new ExpandAssignmentNormalizationRule();
      
      yield return new SortLocalsNormalizationRule();
      yield return new MoveInitizationToDeclarationNormalizationRule();
      if (UseInlineTemps) {
        yield return new InlineTempsNormalizationRule();
      }
      yield return new CleanVariablesNormalizationRule();
      yield return new RemoveUnusedLocalsNormalizationRule();

      // BlockRange is read during enumeration, so it must be set before the sequence reaches this
      // rule.
      yield return new SortParametersNormalizationRule(this.BlockRange);
      yield return new MakeImplicitNormalizationRule();
      yield return new RenameLocalsNormalizationRule(this.BlockRange);      
    }
    public bool UseInlineTemps { get; set; }
    public SourceRange BlockRange { get; set; }
  }
}
