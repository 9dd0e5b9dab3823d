/*
 * Collects, for a source member, the members and types it uses or that use it, along with the
 * namespaces of everything it touches. Members are kept only if they belong to the member's own
 * type or its non-interface base types declared in source. GetReferencedMembers walks outward
 * through ResolveScope and recurses into each newly found declaration. GetDependentMembers walks
 * inward through FindAllReferences and, for each referencing member, also gathers that member's
 * own references. Both share one result collection that doubles as the visited set, and both stop
 * growing once it holds more than 500 elements. Scope results go into a static cache that all
 * callers share until ClearCache.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis;

using System;
using System.Collections.Generic;

public class DependencyResolver
{
    /// <summary>
    /// Cap on collected elements. Every check uses &gt;, so a collection can end with 501 elements.
    /// </summary>
    private const int INT_MaxElementsCount = 500;

    /// <summary>
    /// Records the full name of the declaration's parent namespace at most once. Null arguments, or
    /// a declaration with no parent namespace, add nothing.
    /// </summary>
    private static void AddNamespaceDependency(List<string> namespaces, IElement declaration)
    {
        if (namespaces == null || declaration == null)
        {
            return;
        }
        var nsElement = declaration.ParentNamespace;
        if (nsElement == null)
        {
            return;
        }
        string dependency = nsElement.FullName;
        // When the language service reports native C++, the System namespace is not recorded.
        if (ParserServices.LanguageService.IsNativeCPlusPlus && dependency == "System")
            return;
        // The linear Contains check keeps the list free of duplicates, in first-seen order.
        if (!namespaces.Contains(dependency))
        {
            namespaces.Add(dependency);
        }
    }
    /// <summary>
    /// Keyed by element only, so a stored result is returned for that element whatever filter range
    /// a later ResolveScope call passes, until ClearCache empties it. Being static, it is shared by
    /// every call.
    /// </summary>
    static Dictionary<IElement, ScopeResolveResult> _ScopeResolvingCache = new Dictionary<IElement, ScopeResolveResult>();

    /// <summary>
    /// Returns the parent type's resolved base types that come from source and are not interfaces.
    /// It returns an empty collection, not null, when there is no parent type or nothing resolves.
    /// </summary>
    private static IElementCollection GetBaseTypes(IMemberElement activeMember)
    {
        IElementCollection baseTypes = new IElementCollection();
        ITypeElement activeType = activeMember.ParentType;
        if (activeType == null)
        {
            return baseTypes;
        }
        ITypeElement[] resolvedBaseTypes = ParserServices.SourceTreeResolver.ResolveAllBaseTypes(activeType);
        if (resolvedBaseTypes == null)
        {
            return baseTypes;
        }
        foreach (ITypeElement baseType in resolvedBaseTypes)
        {
            if (!baseType.InReferencedAssembly && !(baseType is IInterfaceElement))
            {
                baseTypes.Add(baseType);
            }
        }
        return baseTypes;
    }

    /// <summary>
    /// True when the declaration's parent type has the same FullName string as the active type or
    /// as one of the base types. A null argument or a missing parent type gives false.
    /// </summary>
    private static bool IsInsideBaseTypes(IElementCollection baseTypes, ITypeElement activeType, IElement declaration)
    {
        if (baseTypes == null || activeType==null || declaration == null)
        {
            return false;
        }
        ITypeElement declarationType = declaration.ParentType;
        if (declarationType == null)
        {
            return false;
        }
        if (declarationType.FullName == activeType.FullName)
            return true;
        foreach(ITypeElement baseType in baseTypes)
        {
            if (baseType.FullName==declarationType.FullName)
                return true;
        }
        return false;
    }

    private static bool IsLocalDeclaration(IElement targetElement, IElement declaration)
    {
        if (targetElement == null || declaration == null)
            return false;
        // A declaration counts as local when it sits under the target in the element tree or when
        // its name starts inside the target's first range.
        return declaration.IsParentedBy(targetElement) || targetElement.FirstRange.Contains(declaration.FirstNameRange.Start);
    }

    /// <summary>
    /// Walks every reference to element. Each reference's namespace is recorded before any
    /// filtering, so namespaces can include places whose members are not returned.
    /// </summary>
    private static void ResolveDependentMembers(IElementCollection result, IElementCollection baseTypes, IElement element, List<string> namespaces)
    {
        ITypeElement activeType = element.ParentType;
        if (baseTypes == null || activeType == null)
        {
            return;
        }
        IElementCollection references = element.FindAllReferences();
        if (references == null)
        {
            return;
        }
        foreach (IElement refElement in references)
        {
            AddNamespaceDependency(namespaces, refElement);
            // Keeps only references from source that lie inside the active type or its base types
            // and outside element itself.
            if (!refElement.InReferencedAssembly && IsInsideBaseTypes(baseTypes, activeType, refElement) && !IsLocalDeclaration(element, refElement))
            {
                IMemberElement refMember = refElement.ParentMember;
                if (refMember != null)
                {
                    // Contains acts as the visited check, so only a newly added member has its own
                    // referenced members resolved recursively.
                    if (!result.Contains(refMember))
                    {
                        result.Add(refMember);
                        ResolveReferencedMembers(result, baseTypes, refMember, namespaces, true);
                    }
                    // Checked after each addition, so the walk breaks once the count passes 500.
                    if (result.Count > INT_MaxElementsCount)
                    {
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Adds the declarations that element references, filtered like the dependent walk, except that
    /// any source type is kept even when it lies outside the base-type set.
    /// </summary>
    private static void ResolveReferencedMembers(IElementCollection result, IElementCollection baseTypes, IElement element, List<string> namespaces, bool recursive)
    {
        ITypeElement activeType = element.ParentType;
        if (baseTypes == null || activeType == null)
        {
            return;
        }
        // The active type's first range is passed as the filter range. Through the cache, this
        // result is reused for element on every later call.
        ScopeResolveResult resolveResult = ResolveScope(element, activeType.FirstRange.ToSourceRange());
        foreach (IElement refElement in resolveResult.Declarations)
        {
            // Checked before each declaration, so nested recursive calls also unwind once more
            // than 500 elements are collected.
            if (result.Count > INT_MaxElementsCount)
            {
                return;
            }
            AddNamespaceDependency(namespaces, refElement);
            if (refElement.InReferencedAssembly)
            {
                continue;
            }
            if (!((refElement is ITypeElement) || IsInsideBaseTypes(baseTypes, activeType, refElement)))
            {
                continue;
            }
            // Skipping declarations already present stops endless recursion between members that
            // reference each other.
            if (IsLocalDeclaration(element, refElement) || result.Contains(refElement))
            {
                continue;
            }
            ILocalDeclaration localDeclaration = refElement as ILocalDeclaration;
            // Implicit local declarations are never returned.
            if (localDeclaration != null && localDeclaration.IsImplicit)
            {
                continue;
            }
            result.Add(refElement);
            // With recursive false, only the declarations element references directly are
            // collected.
            if (recursive)
            {
                ResolveReferencedMembers(result, baseTypes, refElement, namespaces, recursive);
            }
        }
    }
    /// <summary> Finds all referenced elements for specified member
    /// </summary>
    public static IElementCollection GetReferencedMembers(IMemberElement member, out List<string> namespaces)
    {
        return GetReferencedMembers(member, out namespaces, true);
    }

    /// <summary>
    /// Creates a fresh namespaces list and result on each call. A null member yields both empty.
    /// </summary>
    internal static IElementCollection GetReferencedMembers(IMemberElement member, out List<string> namespaces, bool recursive)
    {
        namespaces = new List<string>();
        IElementCollection result = new IElementCollection();
        if (member == null)
        {
            return result;
        }
        IElementCollection baseTypes = GetBaseTypes(member);
        if (baseTypes == null)
        {
            return result;
        }
        ResolveReferencedMembers(result, baseTypes, member, namespaces, recursive);
        return result;
    }

    /// <summary> Finds all elements dependent on specified member
    /// </summary>
    public static IElementCollection GetDependentMembers(IMemberElement member, out List<string> namespaces)
    {
        namespaces = new List<string>();
        IElementCollection result = new IElementCollection();
        if (member == null)
        {
            return result;
        }
        IElementCollection baseTypes = GetBaseTypes(member);
        if (baseTypes == null)
        {
            return result;
        }
        ResolveDependentMembers(result, baseTypes, member, namespaces);
        return result;
    }
    /// <summary>
    ///  Scope search function. Resolve symbols referenced from element (in block boundaries of element)
    /// </summary>
    /// <param name="element">Element </param>
    /// <returns>List of referenced elements </returns>
    public static ScopeResolveResult ResolveScope(IElement element)
    {
        return ResolveScope(element, SourceRange.Empty);
    }
    /// <summary>
    ///  Resolve symbols referenced from element (in block boundaries of element)
    /// </summary>
    /// <param name="element">Source element </param>
    /// <param name="filterRange">Optional lexical range filter to exclude all references to declarations of those that fall in a given range </param>
    /// <returns>List of referenced elements </returns> 
    public static ScopeResolveResult ResolveScope(IElement element, SourceRange filterRange)
    {
        ScopeResolveResult result = null;
        if (_ScopeResolvingCache.TryGetValue(element, out result))
            return result;
        ReferenceFilter filter = null;
        // An empty range leaves the filter null.
        if (!filterRange.IsEmpty)
        {
            filter = new ReferenceFilter(filterRange);
        }
        ScopeReferencesResolver resolver = new ScopeReferencesResolver(filter);
        result = resolver.Resolve(element);
        // Stores the new result. AddResolveScopeResult keeps an existing entry rather than
        // replacing it.
        AddResolveScopeResult(element, result);
        return result;
    }
    /// <summary>
    /// Public, so callers can seed the cache. The first result stored for a scope wins.
    /// </summary>
    public static void AddResolveScopeResult(IElement scope, ScopeResolveResult result)
    {
        if (!_ScopeResolvingCache.ContainsKey(scope))
            _ScopeResolvingCache.Add(scope, result);
    }
    public static void ClearCache()
    {
        _ScopeResolvingCache.Clear();
    }
}
