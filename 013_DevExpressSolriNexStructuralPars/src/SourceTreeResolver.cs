/*
 * Resolves a name or expression in source code to the elements that declare it, as part of the
 * partial SourceTreeResolver class. SearchForDeclarations tries a fixed chain of lookups from the
 * innermost scope outward and returns the first non-empty hit. FindDeclarations runs that chain
 * under a lock and can create an object-typed local for late-bound Visual Basic references.
 * Qualified expressions go through FindQualifiedExpressionDeclaration, which resolves the
 * qualifier to one or more context elements. FindDeclarationsInContext then looks the simple name
 * up inside those namespaces or types, their hierarchy and several fallbacks. The qualified lookup
 * stores project and language flags in shared fields for the call and restores them afterwards.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.VSCore;
using DevExpress.ZenmeRix.Ribbon;
using DevExpress.ZenmeRix.Common;
using DevExpress.ZenmeRix.Parser;
using xNodeTree = DevExpress.ZenmeRix.Common.NodeTree;
using Debug = System.Diagnostics.Debug;
using DevExpress.ZenmeRix.Utilities;
using xNodeList = DevExpress.ZenmeRix.Common.NodeList;
using DevExpress.ZenmeRix.MetaData;
using SourceRange = DevExpress.SolriNex.StructuralParser.SourceRange;
using DevExpress.SolriNex.StructuralParser.LanguageSpecific;
using DevExpress.SolriNex.StructuralParser.LanguageSpecific.XamlStructure;
using EnvDTE;
using System.Diagnostics;

namespace DevExpress.SolriNex.StructuralParser {
  public partial class SourceTreeResolver : ISourceTreeResolver {
    #region FindDeclarations
    /// <summary>
    /// Returns null for a missing start or an empty name. Otherwise it walks the lookup steps below
    /// in order and returns as soon as one step finds something, so the order sets which scope
    /// wins: locals before members, members before namespaces, and so on. Most single-element hits
    /// are passed through the generic activator with expr and then wrapped in a one-item
    /// collection. When every step fails, the result is an empty collection, unless a
    /// query-translation element supplies another expression to resolve.
    /// </summary>
    private IElementCollection SearchForDeclarations(IElement start, IExpression expr, IExpressionCollection arguments, string name, bool isNamespace, bool filterByParameters, bool resolveMethodGroup) {
      if (start == null || name == null || name == string.Empty)
        return null;

      // Shared by all the single-element steps; it stays empty until one of them succeeds.
      IElementCollection result = new IElementCollection();
      IElement element = null;

      //  Find an alias before searching within the member.
      if (start.Parent is ISourceFile
          || start.Parent is INamespaceReference) {
        element = FindAliasOrTypeOrNamespace(start, name);
        if (element != null) {
          element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
          result.Add(element);
          return result;
        }
      }

      // Depends only on expr, not on name, so a this or base reference is settled before any scope
      // search.
      element = FindThisOrBaseReference(expr);
      if (element != null) {
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
        result.Add(element);
        return result;
      }

      // The name of a named argument refers to a parameter, so local lookup is skipped for it. A
      // hit must also differ from start, so a declaration never resolves to itself.
      element = IsReferenceOnNamedParam(expr) ? null : FindLocalDeclaration(start, name);
      if (element != null && element != start) {
        IVariableDeclarationStatement vars = element as IVariableDeclarationStatement;
        // An implicitly typed variable is accepted unless
        // CheckImplicitVariableReferenceForPossibleMethod says the reference may be a method. In
        // that case the search falls through to the later steps, including member lookup.
        if (vars == null || !vars.IsImplicit || !CheckImplicitVariableReferenceForPossibleMethod(expr)) {
          GenericElementActivator.ActivateGenericElementIfNeeded(element, expr);
          result.Add(element);
          return result;
        }
      }

      // Handles a name used in an attribute's variable initializer, which resolves to a parameter
      // rather than to a scope declaration.
      element = FindParameterForAttributeVariableInitializer(expr);
      if (element != null) {
        GenericElementActivator.ActivateGenericElementIfNeeded(element, expr);
        result.Add(element);
        return result;
      }

      // Names brought in by a using declaration around start are tried before type parameters and
      // member declarations.
      element = FindInUsingDeclaration(start, expr, name);
      if (element != null) {
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
        result.Add(element);
        return result;
      }

      // Type parameters of the enclosing generic declarations come next.
      element = FindTypeParameter(start, name);
      if (element != null) {
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
        result.Add(element);
        return result;
      }

      element = FindMasterDeclaration(expr, name);
      if (element != null) {
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
        result.Add(element);
        return result;
      }

      IElementCollection members = null;

      // Members are searched only when CanSearchMembers allows it for expr. The containing type is
      // expr itself when it is a type, otherwise the type that encloses start.
      bool searchMembers = CanSearchMembers(expr);
      if (searchMembers) {
        // go inside the declaration and find a member
        ITypeElement parentType = expr as ITypeElement;
        if (parentType == null)
          parentType = GetParentType(start);

        if (LiteModelUtils.IsXamlElementReference(expr)) {
          // Lambda declaration for Xaml files
          IElement event_ = FindXamlReferenceDeclaration(expr as IElementReferenceExpression, parentType);
          // A XAML match returns at once. When no handler matches, the ordinary member search is
          // skipped as well, and the chain continues with the namespace and module steps.
          if (event_ != null) {
            members = new IElementCollection();
            members.Add(event_);
            return members;
          }
        } else {
          members = FindAllMembers(parentType, expr, arguments, name, filterByParameters, resolveMethodGroup);
          if (members != null && members.Count != 0) {
            IElement member = members[0];
            // For a type reference, the found members count only if the first one is a type,
            // namespace or typedef. A field or method with the same name falls through, so the
            // later type lookups can still find the type.
            if (expr is ITypeReferenceExpression) {
              if (ElementFilters.IsTypeOrNamespace(member) || IsTypeDefDeclaration(member))
                return members;
            } else
              return members;
          }
        }
      }

      // Namespace-level members are searched only for languages that support prototypes and
      // implementations, and never for a namespace lookup.
      bool prototipesAndImplementations = ParserServices.SupportsPrototypesAndImplementations(start);
      if (!isNamespace && prototipesAndImplementations) {
        members = FindMembersInNamespaces(start, expr, arguments, name, prototipesAndImplementations, filterByParameters);
        if (members != null && members.Count != 0)
          return members;
      }

      // Module lookups are gated per expression. Modules in the parent namespaces are tried before
      // module members and before ordinary types.
      bool moduleReferences = CanSearchModules(expr);
      if (!isNamespace && moduleReferences) {
        IElementCollection modules = FindModulesInParentNamespaces(start, name);
        if (modules != null && modules.Count != 0)
          return modules;
      }

      // search modules.
      bool moduleMembers = CanSearchModuleMembers(expr);
      if (!isNamespace && moduleMembers) {
        IElementCollection moduleTypes = FindModuleMembers(start, expr, arguments, name, filterByParameters, resolveMethodGroup);
        if (moduleTypes != null && moduleTypes.Count != 0)
          return moduleTypes;
      }
      // This is the second attempt at alias, type or namespace lookup, for starts below file or
      // namespace level. At top level the same call already failed at the beginning.
      element = FindAliasOrTypeOrNamespace(start, name);
      if (element != null) {
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
        result.Add(element);
        return result;
      }

      // Modules in referenced namespaces are tried only after types in scope, so a type of the
      // same name takes precedence.
      if (!isNamespace && moduleReferences) {
        IElementCollection modules = FindModulesInReferencedNamespaces(start, name);
        if (modules != null && modules.Count != 0)
          return modules;
      }

      // Declarations in included files are tried before file-level using declarations.
      element = FindInsideIncludedFiles(start, expr, name);
      if (element != null) {
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
        result.Add(element);
        return result;
      }

      // see if the reference is a namespace tail, like Collections in Systems.Collection
      element = FindInFileLevelUsingDeclaration(start, expr, name);
      if (element != null) {
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
        result.Add(element);
        return result;
      }

      // languages-specific
      if (ParserServices.IsInJavaScript(expr)) {
          // element is null when this block runs, because every earlier single-element step
          // returns on a hit. Only a JavaScript expression can produce a result here, through the
          // nearest local declaration of the script scope model.
          IElement parent;
          element = ScriptScopeModel.Instance.GetNearestLocalDeclaration(expr, out parent);
      }

      if (element != null) {
          result.Add(element);
          return result;
      }

      if (result == null || result.Count == 0) {
        // helper for resolve method with "as"-casting in select clause (can not be part of the original query translation)
        IExpression queryExpression = FindElementInQueryTranslation(expr) as IExpression;
        // With no translated element, the empty result is returned. Otherwise the whole lookup
        // restarts on the translated expression through FindDeclarationForExpression, and its
        // answer is returned unchanged.
        if (queryExpression == null)
          return result;

        return FindDeclarationForExpression(queryExpression);
      }

      return result;
    }

    /// <summary>
    /// Picks the member of parentType that can handle the event named by the XAML attribute under
    /// the reference. It gets that event, collects members of parentType with the reference's name
    /// using the language's case rules, then finds the event's delegate type. It returns the first
    /// candidate that MatchDelegateFilter accepts. A missing link anywhere in this chain gives
    /// null.
    /// </summary>
    private IElement FindXamlReferenceDeclaration(IElementReferenceExpression reference, ITypeElement parentType) {
      if (reference == null || parentType == null) {
        return null;
      }

      IEventElement eventFromXamlTag = GetEventFromXamlTag(reference);
      if (eventFromXamlTag == null) {
        return null;
      }

      IElementCollection goodMembers = LiteModelUtils.FindMembers(parentType, reference.Name, IsLanguageCaseSensitive(reference));
      if (goodMembers == null || goodMembers.Count == 0) {
        return null;
      }

      ITypeReferenceExpression handlerType = LiteModelUtils.GetEventType(eventFromXamlTag);
      if (handlerType == null) {
        return null;
      }

      IDelegateElement delegateDeclaration = TypeInferenceHelper.GetLambdaDelegate(this, handlerType);
      if (delegateDeclaration == null) {
        return null;
      }

      MatchDelegateFilter delegateFilter = new MatchDelegateFilter(this, delegateDeclaration, reference);
      // The first accepted member wins, so among overloads the order returned by FindMembers
      // decides which one is chosen.
      foreach (IElement element in goodMembers) {
        if (delegateFilter.Apply(element)) {
          return element;
        }
      }

      return null;
    }

    /// <summary>
    /// Works only when the reference sits inside a field that is an ASPX-style tag whose type
    /// resolves through FindIfXamlFile. The attribute around the reference names a member of that
    /// tag type, and the first event among members with that name is returned.
    /// </summary>
    private IEventElement GetEventFromXamlTag(IElementReferenceExpression reference) {
      IFieldElement htmlFieldTag = reference.GetParent(LanguageElementType.Field) as IFieldElement;
      if (htmlFieldTag == null || !htmlFieldTag.IsField || !htmlFieldTag.IsAspxTag) {
        return null;
      }

      ITypeElement type = FindIfXamlFile(htmlFieldTag.Type) as ITypeElement;
      if (type == null) {
        return null;
      }

      SourceFile file = reference.FirstFile as SourceFile;
      // Locates the source node at the start of the reference's name, which is then used to reach
      // the enclosing attribute.
      IElement element = file.GetChildAt(reference.FirstNameRange.Start);
      if (element == null) {
        return null;
      }

      // Depending on how deep the node at that point is, the attribute is either the node itself
      // or its direct parent.
      IHtmlAttribute attr = element as IHtmlAttribute;
      if (attr == null) {
        attr = element.Parent as IHtmlAttribute;
      }

      if (attr == null || string.IsNullOrEmpty(attr.Name)) {
        return null;
      }

      IMemberElementCollection members = LiteModelUtils.FindMembers(this, type, attr.Name, new MemberFilter(), true);
      if (members != null && members.Count > 0) {
        // Members with the attribute's name may include non-events, such as a property of the same
        // name; those are skipped and the first event is returned.
        foreach (IMemberElement subMember in members) {

          if (subMember is IEventElement) {
            return subMember as IEventElement;
          }
        }
      }

      return null;
    }

    /// <summary>
    /// Convenience overload: not a namespace lookup, with argument filtering and method-group
    /// resolution both on.
    /// </summary>
    private IElementCollection FindDeclarations(IElement start, IExpression expr, IExpressionCollection arguments, string name) {
      return FindDeclarations(start, expr, arguments, name, false, true, true);
    }
    /// <summary>
    /// In this overload the filter flag comes before name, unlike the other overloads.
    /// </summary>
    private IElementCollection FindDeclarations(IElement start, IExpression expr, IExpressionCollection arguments, bool filterByArguments, string name, bool resolveMethodGroup) {
      return FindDeclarations(start, expr, arguments, name, false, filterByArguments, resolveMethodGroup);
    }
    private IElementCollection FindDeclarations(IElement start, IExpression expr, IExpressionCollection arguments, string name, bool isNamespace) {
      return FindDeclarations(start, expr, arguments, name, isNamespace, true, true);
    }
    /// <summary>
    /// Serialized on _SyncFindDeclarations. With a null expr it only delegates to
    /// SearchForDeclarations. With an expr, a failed search returns null unless late-binding
    /// variables are allowed by the options and the file has Option Explicit off. In that case an
    /// unqualified reference inside a method, property or event gets a created object-typed local
    /// declaration.
    /// </summary>
    private IElementCollection FindDeclarations(IElement start, IExpression expr, IExpressionCollection arguments, string name, bool isNamespace, bool filterByArgumens, bool resolveMethodGroup) {
      lock (_SyncFindDeclarations) {
        if (expr != null) {
          IElementCollection result = SearchForDeclarations(start, expr, arguments, name, isNamespace, filterByArgumens, resolveMethodGroup);
          if (result != null && result.Count > 0)
            return result;

          if (!Options.CanCreateLateBindingVariableDeclaration)
            return null;

          // With Option Explicit off, Visual Basic accepts undeclared variables and types them as
          // Object, which the declaration built below reproduces.
          if (SourceModelUtils.IsExplicitOptionOff(start)) {
            var referenceExpression = expr as IElementReferenceExpression;
            if (referenceExpression == null)
              return null;

            // A qualified reference such as a.b names a member of something else, so it never
            // becomes an implicit local.
            var qualifiedExpression = referenceExpression as IHasQualifier;
            if (qualifiedExpression != null && qualifiedExpression.Qualifier != null)
              return null;

            LiteTypeReferenceExpression objectType = LiteModelUtils.CreateTypeReferenceExpression(ResolveSystemObject(start)) as LiteTypeReferenceExpression;

            LiteVariableDeclarationStatement resultDeclaration = new LiteVariableDeclarationStatement(referenceExpression.Name, objectType);

            IElement parentMethod = expr.ParentMethodOrPropertyOrEvent;
            if (parentMethod == null)
              return null;

            resultDeclaration.SetParent(parentMethod);

            // The created declaration gets a zero-width range at the start of its member. It
            // therefore has a location in the file without covering any text.
            TextPoint methodStart = parentMethod.FirstRange.Start;
            TextRange range = new TextRange(methodStart, methodStart);
            resultDeclaration.AddLocation(parentMethod.FirstFile as SourceFile, range, range);
            // The declaration is added to the local declaration cache of start when one exists,
            // and returned as a one-item collection either way.
            var cache = GetLocalDeclarationCache(start);

            if (cache != null) {
              cache.AddLocal(resultDeclaration);
            }

            return new IElementCollection() { resultDeclaration };
          }

          return null;
        } else
          return SearchForDeclarations(start, expr, arguments, name, isNamespace, filterByArgumens, resolveMethodGroup);
      }
    }
    #endregion

    #region Finding in context
    /// <summary>
    /// Non-type-reference elements come back unchanged. A type reference that has an element type
    /// resolves to that element type, a nullable one goes through ResolveNullable, and any other
    /// type reference is returned as is.
    /// </summary>
    private IElement ResolveTypeReferenceElementType(IElement type) {
      if (type == null) {
        return null;
      }

      ITypeReferenceExpression typeReferenceExpression = type as ITypeReferenceExpression;
      if (typeReferenceExpression == null) {
        return type;
      }

      if (typeReferenceExpression.HasElementType) {
        ITypeReferenceExpression elementType = typeReferenceExpression.GetElementType();
        return ResolveElementType(elementType);
      } else if (typeReferenceExpression.IsNullable) {
        return ResolveNullable(typeReferenceExpression);
      }
      return type;
    }

    /// <summary>
    /// True only in Visual Basic and only when name is "new" in any case. A bracket-escaped
    /// identifier is excluded: for name "New", an expression named "[New]" gives false, while an
    /// expression named "New" gives true.
    /// </summary>
    private bool IsConstructorReference(IExpression expression, string name) {
      if (name == null || name.Length == 0)
        return false;
      if (!IsInVisualBasic(expression))
        return false;
      string idName = GetKeywordIdName(name);
      string exprName = GetExpressionName(expression);
      if (String.Compare(exprName, idName, true) == 0)
        return false;
      return String.Compare(name, "new", true) == 0;
    }

    /// <summary>
    /// Maps a null or empty expression name to an empty string, so the comparison in
    /// IsConstructorReference never sees null.
    /// </summary>
    private string GetExpressionName(IExpression expression) {
      if (expression == null || String.IsNullOrEmpty(expression.Name))
        return string.Empty;
      return expression.Name;
    }

    /// <summary>
    /// Builds the bracketed form, for example New becomes [New], which is how Visual Basic escapes
    /// a keyword used as an identifier.
    /// </summary>
    private string GetKeywordIdName(string name) {
      return "[" + name + "]";
    }

    private IElementCollection FindDeclarationsInContext(IElement context, IExpression expr, IExpressionCollection arguments, string name) {
      return FindDeclarationsInContext(context, expr, arguments, name, true, true);
    }

    /// <summary>
    /// Searches every query identifier inside query. It returns the first one whose name matches
    /// the member's name and whose name range is the same, which ties an anonymous-type member back
    /// to the identifier in the query.
    /// </summary>
    private IElement FindQueryIdent(IQueryExpression query, IElement memberDeclaration) {
      if (query == null || memberDeclaration == null)
        return null;
      IEnumerable<IElement> identifiers = SourceModelUtils.GetElementEnumerator(query, new ElementTypeFilter(typeof(IQueryIdent)));
      if (identifiers == null)
        return null;
      foreach (IElement identifier in identifiers) {
        if (identifier == null)
          continue;
        if (LiteModelUtils.NamesMatch(identifier, memberDeclaration)
            && identifier.FirstNameRange == memberDeclaration.FirstNameRange)
          return identifier;
      }
      return null;
    }

    /// <summary>
    /// Returns null when there are no members, no parent, or no enclosing query. Otherwise it
    /// returns the identifiers found for each member, skipping members with no match, so the
    /// collection can be empty.
    /// </summary>
    private IElementCollection FindQueryIdents(IAnonymousTypeElement anonymousType, IElementCollection memberDeclarations) {
      if (anonymousType == null || memberDeclarations == null || memberDeclarations.Count == 0)
        return null;
      IElement parent = anonymousType.Parent;
      if (parent == null)
        return null;
      IQueryExpression query = null;
      // Walks up from the anonymous type's parent and stops at the first query expression
      // ancestor.
      while (parent != null && query == null) {
        query = parent as IQueryExpression;
        parent = parent.Parent;
      }
      if (query == null)
        return null;
      IElementCollection identifiers = new IElementCollection();
      foreach (IElement member in memberDeclarations) {
        IElement identifier = FindQueryIdent(query, member);
        if (identifier == null)
          continue;
        identifiers.Add(identifier);
      }
      return identifiers;
    }

    /// <summary>
    /// Context-based lookup, always returning a collection that is empty for a null context.
    /// Namespaces are searched for child types or namespaces, then by composed full name, then
    /// module members and namespace globals. A dynamic context answers with the dynamic type
    /// element. For other contexts the type is resolved and searched in itself, its hierarchy,
    /// object members for interfaces, and My.Forms properties.
    /// </summary>
    private IElementCollection FindDeclarationsInContext(IElement context, IExpression expr, IExpressionCollection arguments, string name, bool filterByArguments, bool resolveMethodGroup) {
      IElementCollection result = new IElementCollection();
      if (context == null)
        return result;

      // The context is completed before its children are read, so that lazily filled declarations
      // are available.
      CompleteElementIfNeeded(context);

      if (context is INamespaceElement) {
        INamespaceElement namespaceElement = (INamespaceElement)context;

        // first try to find a child namespace in declarations
        IElement element = LiteModelUtils.FindTypeOrNamespace(namespaceElement, name, false, IsLanguageCaseSensitive(expr));

        // The fallback looks up the name joined to the namespace's full name. When expr is
        // present, the lookup is restricted to expr's project.
        if (element == null) {
          if (expr != null)
            element = FindElementByFullName(context, GetFullName(context.FullName, name), IsLanguageCaseSensitive(expr), expr.Project);
          else
            element = FindElementByFullName(context, GetFullName(context.FullName, name), IsLanguageCaseSensitive(expr));
        }

        if (element != null) {
          CompleteElementIfNeeded(element);
          element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expr);
          result.Add(element);
          return result;
        }
        // Any non-null module-member collection returned here ends the namespace search.
        IElementCollection modulesMembers = FindModuleMembers(expr, context, name, IsLanguageCaseSensitive(expr));
        if (modulesMembers != null) {
            result.AddRange(modulesMembers);
            return result;
        }


        // The last namespace fallback. The result can be null, and is completed before it is
        // returned when it is not.
        result = FindNamespaceGlobals(context.Children, name);
        if (result != null)
          CompleteElementsIfNeeded((IElement[])result.ToArray(typeof(IElement)));
        return result;
      } else if (context is IDynamicTypeElement) {
        result.Add(DynamicTypeElement);
        return result;
      }
      // The context is first turned into its type, then unwrapped from arrays, element types and
      // nullables, so members are looked up on the underlying type.
      IElement type = ResolveElementType(context);
      if (type == null)
        return result;

      type = ResolveTypeReferenceElementType(type);

      // In Visual Basic, ".New" on a type means a constructor call. Constructors are then matched
      // against the arguments of the method reference, or unfiltered when there are none.
      if (expr is IReferenceExpression && IsConstructorReference(expr, name)) {
        IExpressionCollection exprArguments = null;
        IMethodReferenceExpression mRef = expr as IMethodReferenceExpression;
        if (mRef != null) {
          exprArguments = GetArguments(mRef);
        }
        return FindConstructors(type as ITypeElement, exprArguments);
      }

      // search within current library
      IElementCollection members = FindMembersInTheCurrentType(type, expr, arguments, name, filterByArguments, resolveMethodGroup);
      if (members != null && members.Count != 0) {
        // For an anonymous type built inside a query, the member hits are replaced by the matching
        // query identifiers when any exist.
        IAnonymousTypeElement anonymousType = type as IAnonymousTypeElement;
        if (anonymousType != null) {
          IElementCollection queryIdents = FindQueryIdents(anonymousType, members);
          if (queryIdents != null && queryIdents.Count > 0)
            return queryIdents;
        }
        return members;
      }
      // search within hierarchy
      IElementCollection hierarchyMembers = FindMembersInHierarchy(type, expr, arguments, name, filterByArguments, resolveMethodGroup);
      if (hierarchyMembers != null && hierarchyMembers.Count != 0)
        return hierarchyMembers;

      // Interface types still expose the members of the object type resolved by
      // ResolveSystemObject, which a hierarchy search over an interface would not reach.
      if (type is IInterfaceElement) {
        ITypeElement objectType = ResolveSystemObject(expr);
        result = FindMembersInTheCurrentType(objectType, expr, arguments, name, filterByArguments, resolveMethodGroup);
        if (result != null && result.Count != 0)
          return result;
      }

      // My.Forms lookup
      if (result == null || result.Count == 0) {
        result = MyFormsResolver.ResolveMyFormsProperty(this, type, name);
        if (result != null && result.Count != 0)
          return result;
      }

      // When every step above finds nothing, the empty result is completed and returned.
      if (result != null)
        CompleteElementsIfNeeded((IElement[])result.ToArray(typeof(IElement)));
      return result;
    }

    private IElementCollection FindDeclarationsInContext(IElementCollection contexts, IExpression expr, IExpressionCollection arguments, string name) {
      return FindDeclarationsInContext(contexts, expr, arguments, name, true, true);
    }
    /// <summary>
    /// Returns the union of the per-context results in context order. An empty name or no contexts
    /// gives an empty collection, and null sub-results are skipped.
    /// </summary>
    private IElementCollection FindDeclarationsInContext(IElementCollection contexts, IExpression expr, IExpressionCollection arguments, string name, bool filterByArguments, bool resolveMethodGroup) {
      IElementCollection result = new IElementCollection();
      if (name == string.Empty || contexts == null || contexts.Count == 0)
        return result;

      for (int i = 0; i < contexts.Count; i++) {
        IElementCollection subResult = FindDeclarationsInContext(contexts[i], expr, arguments, name, filterByArguments, resolveMethodGroup);
        if (subResult != null)
          result.AddRange(subResult);
      }
      return result;
    }

    /// <summary>
    /// Returns the system array type only for an array type reference. Any other expression gives
    /// null.
    /// </summary>
    private IElement ResolveSystemArrayType(IExpression expression) {
      if (!(expression is ITypeReferenceExpression))
        return null;

      ITypeReferenceExpression typeReferenceExpression = (ITypeReferenceExpression)expression;
      if (!typeReferenceExpression.IsArrayType)
        return null;

      return ResolveSystemArray(typeReferenceExpression);
    }

    /// <summary>
    /// True for a type reference of any kind other than Normal and Array. For such a reference the
    /// caller looks members up on the element type.
    /// </summary>
    private bool IsComplexPointer(IElement element) {
      if (element == null || !(element is ITypeReferenceExpression))
        return false;
      ITypeReferenceExpression typeRef = (ITypeReferenceExpression)element;
      return typeRef.TypeReferenceType != TypeReferenceType.Normal && typeRef.TypeReferenceType != TypeReferenceType.Array;
    }

    /// <summary>
    /// True only for a type reference whose kind is Array.
    /// </summary>
    private bool IsArray(IElement element) {
      if (element == null || !(element is ITypeReferenceExpression))
        return false;
      ITypeReferenceExpression typeRef = (ITypeReferenceExpression)element;
      return typeRef.TypeReferenceType == TypeReferenceType.Array;
    }

    private bool IsNullable(IElement element) {
      if (element == null || !(element is ITypeReferenceExpression))
        return false;
      ITypeReferenceExpression typeRef = (ITypeReferenceExpression)element;
      return typeRef.IsNullable;
    }

    /// <summary>
    /// A null-safe wrapper around ResolveExpression for a qualifier.
    /// </summary>
    private IElement ResolveSource(IExpression source) {
      if (source == null)
        return null;
      return ResolveExpression(source);
    }

    /// <summary>
    /// Resolves the part after an alias qualifier. For the global alias the whole signature is
    /// looked up by full name. For an extern alias each referenced assembly is searched, namespace
    /// hits are merged into one alias namespace, and the first non-namespace hit is returned at
    /// once.
    /// </summary>
    private IElementCollection FindExpressionDeclarationInAlias(IQualifiedAliasExpression alias, IExpression expression)
    {
      if (alias == null || expression == null)
        return null;

      IElement element = null;
      IElementCollection result = null;
      string fullName = LiteModelUtils.GetSignaturePart(expression);
      if (alias.IsGlobal) {
        element = FindElementByFullName(expression, fullName);
        if( element == null)
          return null;
        element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expression);
        result = new IElementCollection();
        result.Add(element);
        return result;
      }
      // A non-global alias must resolve to an extern alias declaration that has references;
      // otherwise the result is null.
      ExternAliasDeclaration aliasDeclaration = FindAlias(expression, alias.Name) as ExternAliasDeclaration;
      if (aliasDeclaration == null)
        return null;

      IElementCollection assemblies = aliasDeclaration.References;
      if (assemblies == null || assemblies.Count == 0)
        return null;
      // Combining the namespaces lets a namespace split across several aliased assemblies act as
      // one context.
      LiteAliasNamespaceElement aliasNamespace = new LiteAliasNamespaceElement(alias.Name);

      foreach (IElement reference in assemblies) {
        AssemblyReference assembly = reference as AssemblyReference;
        if (assembly != null) {
          bool caseSensitive = IsLanguageCaseSensitive(expression);
          element = assembly.FindElementByFullName(fullName, true, caseSensitive);
          if (element != null) {
            element = GenericElementActivator.ActivateGenericElementIfNeeded(this, element, expression);
            if (element is INamespaceElement)
              aliasNamespace.AddNamespace((INamespaceElement)element);
            else {
              result = new IElementCollection();
              result.Add(element);
              return result;
            }
          }
        }
      }
      // Reached when no type was found. The alias namespace is returned even when it holds no
      // namespaces.
      result = new IElementCollection();
      result.Add(aliasNamespace);
      return result;
    }

    /// <summary>
    /// True only for an element in an ASP file whose parent method is named "fictivemethod", in any
    /// case, and whose range equals the file's range.
    /// </summary>
    private bool InAspFictiveMethod(IElement element) {
      if (element == null)
        return false;
      SourceFile file = element.FirstFile as SourceFile;
      if (file == null || !file.IsAspFile)
        return false;
      IMethodElement method = element.ParentMethod;
      if (method == null || String.Compare(method.Name, "fictivemethod", true) != 0)
        return false;
      return method.FirstRange == file.FirstRange;
    }

    /// <summary>
    /// Runs under _SyncResolveExpression. Only IWithSource expressions are resolved here; any other
    /// expression gets an empty result. The qualifier is resolved to one or more context elements,
    /// and the simple name is then looked up in them. sourceType receives the resolved qualifier.
    /// </summary>
    private IElementCollection FindQualifiedExpressionDeclaration(IExpression expression,
      IExpressionCollection arguments, out IElement sourceType, bool filterByArguments, bool resolveMethodGroup) {
      lock (_SyncResolveExpression) {
        sourceType = null;
        IElementCollection result = new IElementCollection();
        if (expression == null)
          return result;
        // The active project and language flags are shared fields. They are set from the
        // expression for this call and restored in the finally block, so nested calls keep the
        // caller's values.
        System.WeakReference oldActiveProject = _ActiveProject;
        bool? oldCaseSensitive = _IsCaseSensitiveLanguage;
        bool? oldVisualBasic = _IsInVisualBasic;
        IProjectElement project = expression.Project;
        if (project != null)
          _ActiveProject = new System.WeakReference(project);
        _IsCaseSensitiveLanguage = _IsCaseSensitiveLanguage = ParserServices.IsCaseSensitiveLanguage(expression);
        _IsInVisualBasic = _IsInVisualBasic = ParserServices.IsInVisualBasic(expression);
        try {
          if (expression is IWithSource) {
            IExpression expr = ((IWithSource)expression).Source;
            // An expression without a qualifier falls back to the unqualified lookup.
            if (expr == null)
              return FindDeclaration(expression, arguments, filterByArguments, resolveMethodGroup);
            // A this qualifier inside an ASP fictive method also uses the unqualified lookup.
            if (expr is IThisReferenceExpression && InAspFictiveMethod(expression))
              return FindDeclaration(expression, arguments, filterByArguments, resolveMethodGroup);

            IQualifiedAliasExpression alias = expr as IQualifiedAliasExpression;
            if (alias != null) {
              // An alias hit returns at once; an empty alias result continues with the normal
              // qualifier resolution.
              IElementCollection aliasDeclarations = FindExpressionDeclarationInAlias(alias, expression);
              if (aliasDeclarations != null && aliasDeclarations.Count > 0)
                return aliasDeclarations;
            }

            // When the reference has a name qualifier, that qualifier replaces the source as the
            // part to resolve.
            var refExpr = expression as IReferenceExpression;
            if (refExpr != null && refExpr.NameQualifier != null)
              expr = refExpr.NameQualifier;
            IReferenceExpression typeRef = expr as IReferenceExpression;
            // A global-qualified reference is looked up by its whole signature. The result has one
            // element or none.
            if (SourceModelUtils.IsGlobalReferenceExpression(typeRef)) {
              string signature = LiteModelUtils.GetSignaturePart(expression);
              IElement element = FindElementByFullName(expression, signature);
              IElementCollection foundElements = new IElementCollection();
              if (element == null)
                return foundElements;
              foundElements.Add(element);
              return foundElements;
            }

            // For this case the whole signature becomes the name for an unqualified lookup,
            // without argument filtering.
            if (refExpr != null && refExpr.IsMulOperator) {
              string name = LiteModelUtils.GetSignaturePart(expression);
              return FindDeclarations(expression, expression, arguments, false, name, resolveMethodGroup);
            }

            IElement source = ResolveSource(expr);
            // An unresolved qualifier leaves no context to search in, so the empty result is
            // returned.
            if (source == null)
              return result;  // we've got nothing => nowhere to go

            sourceType = source;
            IElement sourceElementType = null;
            // For a non-normal, non-array type reference, members are looked up on the resolved
            // element type instead of the reference itself.
            if (IsComplexPointer(source)) {
              ITypeReferenceExpression elementType = ((ITypeReferenceExpression)source).GetElementType();
              if (elementType != null) {
                sourceElementType = ResolveType(elementType);
              }
            }
            if (sourceElementType != null) {
              result.Add(sourceElementType);
            } else {
              if (source is IArrayTypeElement) {
                // for arrays: it could be .Sort, .Length, or .Count
                IElement systemArray = ResolveSystemArray(expression);
                if (systemArray != null) {
                  result.Add(systemArray);
                }
              } else {
                // for arrays: it could be .Sort, .Length, or .Count
                IElement systemArrayType = ResolveSystemArrayType(source as IExpression);
                if (systemArrayType != null) {
                  result.Add(systemArrayType);
                } else {
                  if (source != null) {
                    // When the source is not an array type reference but the expression itself is
                    // one, that array type is returned as the result, and no name lookup follows.
                    systemArrayType = ResolveSystemArrayType(expression);
                    if (systemArrayType != null) {
                      result.Add(systemArrayType);
                      return result;
                    } else {
                      result.Add(source);
                    }
                  }
                }
              }
            }
            // A queryable collection source adds each resolvable additional expression as an extra
            // context for the name lookup.
            IQueryableCollectionReferenceExpression queryableSource = GetQueryableCollectionReference(expr);
            if (queryableSource != null) {
              IExpressionCollection additionalExpressions = queryableSource.AdditionalExpressions;
              if (additionalExpressions != null) {
                foreach (IExpression additionalExpression in additionalExpressions) {
                  if (additionalExpression == null)
                    continue;
                  IElement resolvedElement = ResolveExpression(additionalExpression);
                  if (resolvedElement != null)
                    result.Add(resolvedElement);
                }
              }
            }

            if (result.Count == 0)
              return result;
            // The lookup uses only the last simple name, because the contexts already stand for
            // the qualifier.
            string simpleName = GetSimpleName(expression);
            IElementCollection declarations = FindDeclarationsInContext(result, expression, arguments, simpleName, filterByArguments, resolveMethodGroup);
            if (declarations != null && declarations.Count > 0)
              return declarations;

            // When the context lookup finds nothing, namespace contexts are tried by composed full
            // name.
            declarations = FindDeclarationsInContextByFullName(result, expression, simpleName);
            if (declarations != null && declarations.Count > 0)
              return declarations;
            // For a late-binding reference, the object type is added as the declaration, so the
            // reference still has a type.
            if (LiteModelUtils.IsLateBindingReference(this, expression))
              declarations.Add(ResolveSystemObject(expression));
            return declarations;
          }
        }
        finally {
          _ActiveProject = oldActiveProject;
          _IsCaseSensitiveLanguage = oldCaseSensitive;
          _IsInVisualBasic = oldVisualBasic;
        }
        return result;
      }
    }

    /// <summary>
    /// For each namespace context, looks up the name joined to the namespace's full name. Contexts
    /// that are not namespaces are ignored, and missing input gives an empty collection.
    /// </summary>
    private IElementCollection FindDeclarationsInContextByFullName(IElementCollection contexts, IElement expression, string name) {
      IElementCollection result = new IElementCollection();
      if (expression == null || String.IsNullOrEmpty(name) || contexts == null || contexts.Count == 0)
        return result;
      foreach (IElement context in contexts) {
        INamespaceElement namespaceElement = context as INamespaceElement;
        if (namespaceElement != null) {
          IElement element = FindElementByFullName(expression, GetFullName(namespaceElement.FullName, name));
          if (element != null)
            result.Add(element);
        }
      }
      return result;
    }

    /// <summary>
    /// Convenience overload that discards the resolved source type.
    /// </summary>
    private IElementCollection FindDeclarationForQualifiedExpression(IExpression expression, IExpressionCollection arguments, bool filterByArguments, bool resolveMethodGroup) {
      IElement sourceType;
      return FindDeclarationForQualifiedExpression(expression, arguments, out sourceType, filterByArguments, resolveMethodGroup);
    }

    private IElementCollection FindDeclarationForQualifiedExpression(IExpression expression, IExpressionCollection arguments, out IElement sourceType, bool resolveMethodGroup) {
      return FindDeclarationForQualifiedExpression(expression, arguments, out sourceType, true, resolveMethodGroup);
    }
    /// <summary>
    /// When the qualified lookup fails, a reference with clean parts is looked up by its full
    /// signature and accepted only as a type or namespace. Then, for a Visual Basic name starting
    /// with an underscore, the name without it is searched, for example _Count becomes Count. That
    /// result is accepted only when it is exactly one auto-implemented property, matching the
    /// backing field Visual Basic creates for such a property.
    /// </summary>
    private IElementCollection FindDeclarationForQualifiedExpression(IExpression expression,
      IExpressionCollection arguments, out IElement sourceType, bool filterByArguments, bool resolveMethodGroup) {
      IElementCollection declarations = FindQualifiedExpressionDeclaration(expression, arguments,
        out sourceType, filterByArguments, resolveMethodGroup);
      if (declarations != null && declarations.Count > 0)
        return declarations;

      declarations = new IElementCollection();
      if (expression is IReferenceExpression && QualifiedExpressionHelper.HasCleanReferences(expression)) {
        IReferenceExpression typeReference = (IReferenceExpression)expression;
        string signature = typeReference.FullSignature;
        IElement element = FindElementByFullName(expression, signature);
        if (element != null && ElementFilters.IsTypeOrNamespace(element)) {
          declarations.Add(element);
        }
      }

      if (declarations.Count == 0 && IsBasicFieldReferenceExpression(expression)) {
        var results = FindDeclarations(expression, expression, arguments, expression.Name.Substring(1));
        if (results != null && results.Count == 1) {
          var property = results[0] as IPropertyElement;
          if (property != null && property.IsAutoImplemented) {
            declarations.AddRange(results);
          }
        }
      }

      return declarations;
    }

    /// <summary>
    /// True only in Visual Basic for a non-empty name that starts with an underscore.
    /// </summary>
    private bool IsBasicFieldReferenceExpression(IExpression expression) {
      if (expression == null)
        return false;

      if (!IsInVisualBasic(expression)) {
        return false;
      }

      if (string.IsNullOrEmpty(expression.Name)) {
        return false;
      }

      return expression.Name.StartsWith("_");
    }
    #endregion

    /// <summary>
    /// Returns null without a type or arguments. Otherwise it tries indexers declared in the type,
    /// then in its hierarchy, then the general enumerable case, and returns the first hit.
    /// </summary>
    private IElement FindIndexer(IElement start, ITypeElement type, IExpressionCollection arguments) {
      if (type == null || arguments == null)
        return null;
      IElement result = FindIndexerInType(start, type, arguments);
      if (result != null)
        return result;
      result = FindIndexerInHierarchy(type, arguments);
      if (result != null)
        return result;

      // for the general collection case
      if (TryToResolveEnumerableIndexer(start, type, arguments, out result))
        return result;
      return null;
    }

    /// <summary>
    /// Returns the first member whose resolved type is the same object as type, by reference. A
    /// null type gives null, and members must not be null.
    /// </summary>
    private IElement FindMemberByReturnType(IElementCollection members, IElement type) {
      if (type == null)
        return null;
      int numberOfMembers = members.Count;
      for (int memberIndex = 0; memberIndex < numberOfMembers; memberIndex++) {
        IElement currentType = ResolveElementTypeInternal(members[memberIndex]);
        if (currentType == type)
          return members[memberIndex];
      }
      return null;
    }
  }
}
