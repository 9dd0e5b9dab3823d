/*
 * Decides whether a method, property or event declaration can be reported as unused.
 * CanCheckUnusedDeclaration first rules out several kinds of declaration: constructors,
 * destructors, InitializeComponent, Handles methods, ShouldSerialize and Reset methods, partial
 * members, non-private members and interface-bound members. IsUnusedPrivateMember then searches
 * the enclosing scope for references. When that search finds none, it falls back to the other
 * files of a partial type. A declaration counts as unused when no references are found or its only
 * reference lies inside its own declaration.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
    public sealed class UnusedElementSearchHelper
    {
        private const string STR_ShouldSerialize = "ShouldSerialize";
        private const string STR_Reset = @"Reset";
        
        /// <summary>
        /// True only for methods that carry at least one Handles expression, which binds the method
        /// to an event.
        /// </summary>
        private static bool HasHandlesClause(IElement declaration)
        {
            if (declaration == null)
                return false;
            IMethodElement method = declaration as IMethodElement;
            if (method == null)
                return false;
            IExpressionCollection expressions = method.HandlesExpressions;
            return expressions != null && expressions.Count > 0;
        }

        private static bool IsShouldSerializeMethod(IMethodElement method)
        {
            if (method == null || String.IsNullOrEmpty(method.Name))
                return false;
            // Prefix match that ignores case, so both ShouldSerializeText and shouldserializeX
            // qualify.
            return method.Name.StartsWith(STR_ShouldSerialize, StringComparison.InvariantCultureIgnoreCase);
        }

        private static bool IsResetMethod(IMethodElement method)
        {
            if (method == null || String.IsNullOrEmpty(method.Name))
                return false;
            // Also a prefix match, so any name beginning with Reset, such as ResetCache or
            // Resettle, counts as a Reset method.
            return method.Name.StartsWith(STR_Reset, StringComparison.InvariantCultureIgnoreCase);
        }

        private static bool IsEntryPoint(IMethodElement method)
        {
            if (method == null)
                return false;
            return method.IsMainProcedure();
        }

        /// <summary>
        /// Only the immediate parent type is checked. A public member of a private type counts as
        /// private. A public member of a public type nested inside a private one does not.
        /// </summary>
        private static bool IsPrivateMember(IMemberElement member)
        {
            if (member == null)
                return false;
            if (member.Visibility == MemberVisibility.Private)
                return true;

            ITypeElement parentType = member.ParentType;
            if (parentType == null)
                return false;

            return (parentType.Visibility == MemberVisibility.Private);
        }

        public static bool IsInterfaceImplementedMember(IMemberElement member)
        {
            // Explicit Implements entries decide first; otherwise SourceModelUtils determines
            // whether the member implements an interface.
            if (member != null && member.Implements != null && member.Implements.Count > 0)
                return true;
            return SourceModelUtils.IsInterfaceImplementedMember(member);
        }

        public static bool CanCheckUnusedDeclaration(IElement declaration)
        {
            if (declaration == null)
                return false;
            // Only methods, properties and events go on to be checked; every other element kind
            // returns false here.
            if (!(declaration is IMethodElement) && !(declaration is IPropertyElement) && !(declaration is IEventElement))
                return false;
            if (ElementFilters.Constructor.Apply(declaration))
                return false;
            if (ElementFilters.Destructor.Apply(declaration))
                return false;
            if (LiteModelUtils.IsInitializeComponent(declaration))
                return false;
            if (HasHandlesClause(declaration))
                return false;

            IWithParameters methodElement = declaration as IWithParameters;
            IMemberElement member = declaration as IMemberElement;
            if (IsShouldSerializeMethod(member as IMethodElement))
                return false;
            if (IsResetMethod(member as IMethodElement))
                return false;
            
            // Check if member is declared partial
            if (member.IsPartial)
                return false;

            // These exclusions apply only to declarations that are both IWithParameters and
            // members: abstract, extern or non-private members, explicit interface members, entry
            // points, and anything nested under an interface or constructor.
            if (methodElement != null && member != null)
            {
                if (member.IsAbstract || member.IsExtern || !IsPrivateMember(member) || 
                    member.GetParent(LanguageElementType.Interface, LanguageElementType.Constructor) != null ||
                    member.IsExplicitInterfaceMember || IsEntryPoint(member as IMethodElement))
                    return false;              
            }

            if (IsInterfaceImplementedMember(member))
                return false;

            return true;
        }
      
        #region Partial type
        // Searching references inside partial type
        private static bool NeedToSearchReferencesInsidePartialType(IElement declaration)
        {
            if (declaration == null)
                return false;
            if (!ElementFilters.IsMember(declaration))
                return false;
            if (ElementFilters.IsLocal(declaration))
                return false;
            return true;
        }

        /// <summary>
        /// Returns null for a type declared in a single file; otherwise each of its source files
        /// becomes a search scope.
        /// </summary>
        private static IElementCollection GetPartialTypeScopes(IElement declaration)
        {
            if (declaration == null)
                return null;
            ITypeElement type = declaration.ParentType;
            if (type == null)
                return null;
            ISourceFileCollection files = type.Files;
            if (files == null || files.Count <= 1)
                return null;
            
            IElementCollection scopeElements = new IElementCollection();
            foreach (IElement element in files)
                scopeElements.Add(element);
            return scopeElements;
        }

        public static IElementCollection GetReferencesInsidePartialType(ReferenceSearcher searcher, IElement declaration)
        {
            if (searcher == null || declaration == null)
                return null;
            if (!NeedToSearchReferencesInsidePartialType(declaration))
                return null;
            IElementCollection scopeElements = GetPartialTypeScopes(declaration);
            if (scopeElements == null || scopeElements.Count == 0)
                return null;
            
            // Searches only the files of the declaration's own parent type. Returns null when the
            // declaration is not a non-local member or its type is not split across files.
            return searcher.FindLiteReferences(scopeElements, declaration, (int)SearchTypeFlags.References);
        }
        #endregion

        #region Unused declaration
        /// <summary>
        /// Example: a private method Foo whose only reference is a recursive Foo() call in its own
        /// body gives true, since that name range lies inside Foo's range in the same file.
        /// </summary>
        public static bool DeclarationContainsSingleReference(IElement declaration, IElementCollection references)
        {
            if (declaration == null)
                return false;
            SourceRange declRange = declaration.FirstRange;
            if (declRange.IsEmpty)
                return false;
            if (references == null || references.Count > 1)
                return false;

            IElement reference = references[0];
            SourceRange refRange = reference.FirstNameRange;
            if (refRange.IsEmpty)
                return false;

            return (declRange.Contains(refRange)) && (declaration.FirstFile == reference.FirstFile);
        }

        public static bool IsUnusedPrivateMember(ScopeResolveResult resolveResult, IElement elelement)
        {
            if (elelement == null)
                return false;
            if (!CanCheckUnusedDeclaration(elelement))
                return false;

            // Searches the nearest ClassNodeCollection ancestor, or the whole solution when there
            // is none.
            IElement entity = elelement.GetParent(LanguageElementType.ClassNodeCollection) ?? elelement.Solution;
            IElementCollection references = null;

            ReferenceSearcher searcher = new ReferenceSearcher();
            if (entity != null)
            {
                // When the element's name range coincides with that scope's, the search narrows to
                // the element's first file.
                if (elelement.FirstNameRange == entity.FirstNameRange)
                    entity = entity.FirstFile;

                references = searcher.FindLiteReferences(entity, elelement, (int)SearchTypeFlags.References);
            }
            // Search in partial type
            if (references == null || references.Count == 0)
                references = GetReferencesInsidePartialType(searcher, elelement);
            
            // No references at all, or one self-contained reference, both mean unused.
            return (references == null || references.Count == 0) || DeclarationContainsSingleReference(elelement, references);
        }
        #endregion
    }
}
