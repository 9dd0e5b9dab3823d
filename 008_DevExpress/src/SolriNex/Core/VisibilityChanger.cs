/*
 * Changes the access modifier of code elements by turning each change into a text edit and
 * applying all edits together. GetElementsEligibleForChange walks from each selected element up
 * its parents to the nearest access-specified element or property accessor. It widens that element
 * to the declarations of a partial type, or to the overrides of a virtual, abstract or override
 * member. Each eligible element gets a file change that removes, inserts or replaces its modifier
 * keyword. Accessors that would no longer be narrower than their property are reset to default.
 * The collected changes are applied with VB pretty listing suppressed, and the source is reparsed
 * afterwards.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Diagnostics.Parser;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Core.Replacement;
using DevExpress.SolriNex.Diagnostics;

namespace DevExpress.SolriNex.Core
{
    public class VisibilityChanger
    {
        /// <summary>
        /// Returns true when the element ends the parent walk in GetElementsEligibleForChange, and
        /// false when the walk should move on to the parent. A null list gives false. An accessor
        /// is only handled when skipPropertyAccessors is false. An access-specified element returns
        /// true even when CanChangeVisibility rejects it, so the walk stops at the nearest such
        /// element whether or not anything was added.
        /// </summary>
        private bool AddValidElement(List<DelimiterCapableBlock> list, LanguageElement element, bool skipPropertyAccessors)
        {
            if (list == null)
                return false;

            if (!skipPropertyAccessors)
            {
                PropertyAccessor accessor = element as PropertyAccessor;
                if (accessor != null)
                {
                    bool isGetter = accessor is Get;
                    Property property = accessor.ParentProperty;

                    // When there is no base member or no search result, this is the property
                    // itself, so its own accessor of the same kind is added.
                    IMemberElement[] overrides = GetAllOverrides(property);
                    if (overrides != null)
                    {
                        foreach (IMemberElement member in overrides)
                        {
                            // The cast assumes every override found for a property is a property.
                            IPropertyElement overrideProperty = (IPropertyElement)member;
                            if (isGetter && overrideProperty.GetMethod != null)
                            {
                                DelimiterCapableBlock getMethod = (DelimiterCapableBlock)overrideProperty.GetMethod.ToLanguageElement();
                                // The Contains checks keep each block once when overrides or
                                // repeated selections lead to the same element.
                                if (!list.Contains(getMethod))
                                    list.Add(getMethod);
                            }
                            else if (!isGetter && overrideProperty.SetMethod != null)
                            {
                                DelimiterCapableBlock setMethod = (DelimiterCapableBlock)overrideProperty.SetMethod.ToLanguageElement();
                                if (!list.Contains(setMethod))
                                    list.Add(setMethod);
                            }
                        }
                    }

                    // True even when no override had a matching accessor, which leaves the list
                    // unchanged for the caller to detect.
                    return true;
                }
            }

            AccessSpecifiedElement asElement = element as AccessSpecifiedElement;
            if (asElement != null)
            {
                if (CanChangeVisibility(asElement))
                {
                    ITypeElement type = asElement as ITypeElement;
                    // For a partial type, every declaration returned by GetAllPartials is
                    // collected, so the modifiers are changed together.
                    if (type != null && type.IsPartial)
                    {
                        ITypeElement[] partials = GetAllPartials(type);
                        if (partials != null)
                        {
                            foreach (ITypeElement partial in partials)
                            {
                                AccessSpecifiedElement partialAccessor = (AccessSpecifiedElement)partial.ToLanguageElement();
                                // The selected declaration is kept even without a written
                                // modifier, so a keyword can be inserted there. Other declarations
                                // are kept only if they already have a modifier range.
                                if (object.ReferenceEquals(asElement, partialAccessor) || IsValidRange(partialAccessor.VisibilityRange))
                                    if (!list.Contains(partialAccessor))
                                        list.Add(partialAccessor);
                            }
                        }
                    }
                    else if (asElement.IsAbstract || asElement.IsVirtual || asElement.IsOverride)
                    {
                        IMemberElement[] overrides = GetAllOverrides(asElement);
                        if (overrides != null)
                        {
                            foreach (IMemberElement overridingElement in overrides)
                            {
                                // Overrides in referenced assemblies have no editable source, so
                                // they are skipped.
                                if (!overridingElement.InReferencedAssembly)
                                {
                                    DelimiterCapableBlock overridingAccessor = (DelimiterCapableBlock)overridingElement.ToLanguageElement();
                                    if (!list.Contains(overridingAccessor))
                                        list.Add(overridingAccessor);
                                }
                            }
                        }
                    }
                    else
                    {
                        if (!list.Contains(asElement))
                            list.Add(asElement);
                    }
                }
                return true;
            }

            return false;
        }

        /// <summary>
        /// Does nothing for an empty collection, so no undo step is created and no reparse happens.
        /// An exception, including one from GetVisibilityName when the language lacks the
        /// visibility, is logged and swallowed. The finally block restores pretty listing, and the
        /// reparse runs even after a failure.
        /// </summary>
        private void ApplyFileChanges(FileChangeCollection changes, MemberVisibility newVisibility)
        {
            if (changes.Count == 0)
                return;

            try
            {
                SolriNex.VSSettings.SuppressVBPrettyListing();
                SolriNex.File.ApplyChanges(changes, GetUndoDescriptionForVisibilityChange(GetVisibilityName(newVisibility)), true);
            }
            catch (Exception ex)
            {
                Log.SendException(ex);
            }
            finally
            {
                SolriNex.VSSettings.RestoreVBPrettyListing();
            }

            SolriNex.Source.DoParse();
        }

        /// <summary>
        /// Counts by enumerating the whole sequence, because the input is only an IEnumerable.
        /// </summary>
        private int Count(IEnumerable<LanguageElement> elements)
        {
            int result = 0;

            foreach (LanguageElement element in elements)
                result++;

            return result;
        }

        /// <summary>
        /// Returns the first element, or null for an empty sequence.
        /// </summary>
        private LanguageElement First(IEnumerable<LanguageElement> elements)
        {
            foreach (LanguageElement element in elements)
                return element;

            return null;
        }

        /// <summary>
        /// Lazily exposes access-specified elements as language elements, so each enumeration walks
        /// the source sequence again.
        /// </summary>
        private IEnumerable<LanguageElement> Cast(IEnumerable<AccessSpecifiedElement> elements)
        {
            foreach (AccessSpecifiedElement element in elements)
                yield return element;
        }

        /// <summary>
        /// Array.Copy downcasts each element, and throws if one is not a T. A null array gives
        /// null, because GetElementsEligibleForChange returns null when nothing is eligible.
        /// </summary>
        private T[] Cast<T>(DelimiterCapableBlock[] elements)
        {
            if (elements == null)
                return null;

            T[] result = new T[elements.Length];
            Array.Copy(elements, result, elements.Length);
            return result;
        }

        /// <summary>
        /// The BeginResolve/EndResolve pair brackets every resolver call, and the finally block
        /// closes it on every return. The member alone is returned when it has no base member or
        /// the base has no parent type. It is also returned alone when the override search finds
        /// nothing. Otherwise the filtered result may be empty, and the member itself appears only
        /// if the searcher returns it.
        /// </summary>
        private IMemberElement[] GetAllOverrides(IMemberElement member)
        {
            SourceTreeResolver resolver = new SourceTreeResolver(new SourceTreeResolverOptions());
            resolver.BeginResolve();
            try
            {
                IMemberElement baseMember = resolver.GetBaseMember(member);
                if (baseMember == null)
                    return new IMemberElement[] { (IMemberElement)member };

                ITypeElement baseType = baseMember.ParentType;
                if (baseType == null)
                    return new IMemberElement[] { (IMemberElement)member };

                CascadeMemberSearcher searcher = new CascadeMemberSearcher(resolver);
                IMemberElement[] results = searcher.FindMembers(member, SearchTarget.Overrides);
                if (results == null || results.Length == 0)
                    return new IMemberElement[] { member };

                List<IMemberElement> actualOverrides = new List<IMemberElement>();
                foreach (IMemberElement overrideResult in results)
                {
                    // Keeps only results whose parent type is the base member's type or derives
                    // from it, so members in unrelated hierarchies are left out.
                    if (overrideResult.ParentType != null && overrideResult.ParentType.Is(resolver, baseType))
                        actualOverrides.Add(overrideResult);
                }
                return actualOverrides.ToArray();
            }
            finally
            {
                resolver.EndResolve();
            }
        }

        /// <summary>
        /// Looks the type up again by full name in its project, then keeps each type element
        /// produced by the restorer once. Returns null when the lookup fails.
        /// </summary>
        private ITypeElement[] GetAllPartials(ITypeElement typeElement)
        {
            typeElement = GetTypeElementFromCache(typeElement);
            if (typeElement == null)
                return null;

            List<ITypeElement> partials = new List<ITypeElement>();

            foreach (LanguageElement element in LanguageElementRestorer.ConvertToLanguageElements(typeElement))
            {
                ITypeElement type = element as ITypeElement;
                if (type != null && !partials.Contains(type))
                    partials.Add(type);
            }

            return partials.ToArray();
        }

        /// <summary>
        /// Gives null when the type or its project is missing, or when the element found under the
        /// full name is not a type element.
        /// </summary>
        private ITypeElement GetTypeElementFromCache(ITypeElement type)
        {
            if (type == null)
                return null;

            IProjectElement project = type.Project;
            if (project == null)
                return null;

            return project.FindElementByFullName(type.FullName) as ITypeElement;
        }

        /// <summary>
        /// An empty visibility name gives the text without a target.
        /// </summary>
        private string GetUndoDescriptionForVisibilityChange(string visibilityName)
        {
            if (visibilityName != "")
                return string.Format("Change Visibility to {0}", visibilityName);
            else
                return "Change Visibility";
        }

        /// <summary>
        /// Picks one of three edits. Removal deletes the keyword plus the whitespace after it. For
        /// example, a keyword at 5:5–5:11 with whitespace range 5:11–5:13 removes 5:5–5:13.
        /// Insertion puts the keyword and one space at the element's start as a zero-length range.
        /// Replacement swaps only the keyword and keeps the following whitespace.
        /// </summary>
        private FileChange GetVisibilityFileChange(string filePath, SourceRange whitespaceAfterVisibilityRange, SourcePoint elementRangeStart, SourceRange elementVisibilityRange, MemberVisibility defaultElementVisibility, MemberVisibility newVisibility, string language)
        {
            SourceRange range;
            string replacementText;

            // Removal applies for an explicit Default request, and also when the code style
            // suppresses modifiers that equal the element's default visibility.
            if (newVisibility == MemberVisibility.Default || (SolriNex.CodeStyle.SuppressDefaultAccessModifiers && newVisibility == defaultElementVisibility))
            {
                // With no written modifier there is nothing to remove, so null is returned and the
                // caller adds no change.
                if (!IsValidRange(elementVisibilityRange))
                    return null;

                replacementText = string.Empty;
                range = new SourceRange(elementVisibilityRange.Start.Line, elementVisibilityRange.Start.Offset, whitespaceAfterVisibilityRange.End.Line, whitespaceAfterVisibilityRange.End.Offset);
            }
            else if (!IsValidRange(elementVisibilityRange))
            {
                replacementText = GetVisibilityName(language, newVisibility) + " ";
                range = new SourceRange(elementRangeStart, elementRangeStart);
            }
            else
            {
                replacementText = GetVisibilityName(language, newVisibility);
                range = elementVisibilityRange;
            }

            return new FileChange(filePath, range, replacementText);
        }

        private string GetVisibilityName(MemberVisibility newVisibility)
        {
            return GetVisibilityName(SolriNex.Language.Active, newVisibility);
        }

        /// <summary>
        /// Throws ArgumentException when the language has no keyword for the visibility. The
        /// ChangeVisibility loops and ApplyFileChanges catch and log it.
        /// </summary>
        private static string GetVisibilityName(string language, MemberVisibility newVisibility)
        {
            string visibilityName;
            bool result = SolriNex.Language.GetVisibility(newVisibility, language, out visibilityName);

            if (!result)
                throw new ArgumentException(string.Format("Cannot change visibility to {0} because it is not supported by this language.", newVisibility), "newVisibility");

            return visibilityName;
        }

        /// <summary>
        /// Returns an empty range when the buffer cannot be opened or the element has no modifier.
        /// </summary>
        private SourceRange GetWhitespaceAfterVisibilityRange(SourceFile fileNode, SourceRange visibilityRange)
        {
            DevExpress.ZenmeRix.TextBuffers.ITextBuffer buffer = SolriNex.TextBuffers.Open(fileNode.FilePath);
            if (buffer == null)
                return SourceRange.Empty;

            if (!IsValidRange(visibilityRange))
                return SourceRange.Empty;

            string text = buffer.GetLine(visibilityRange.End.Line);
            // The length starts at 1, so one character right after the keyword is always included.
            // The loop then counts each further whitespace character from string index End.Offset.
            // For example, with End.Offset 11, a space at text[11] and a letter at text[12], the
            // length becomes 2 and the range spans offsets 11 to 13.
            int visibilityWhiteSpaceLength = 1;
            for (int i = visibilityRange.End.Offset; i < text.Length; i++)
            {
                if (!char.IsWhiteSpace(text[i]))
                    break;
                visibilityWhiteSpaceLength++;
            }

            return new SourceRange(visibilityRange.End.Line, visibilityRange.End.Offset, visibilityRange.End.Line, visibilityRange.End.Offset + visibilityWhiteSpaceLength);
        }

        /// <summary>
        /// A range counts as valid only if it is non-empty and all four coordinates are positive.
        /// An unset or zero position is treated as "no modifier written", which drives the choice
        /// between insertion and replacement.
        /// </summary>
        private bool IsValidRange(SourceRange range)
        {
            if (range.IsEmpty)
                return false;
            if (range.Start.Line <= 0 || range.Start.Offset <= 0)
                return false;
            if (range.End.Line <= 0 || range.End.Offset <= 0)
                return false;

            return true;
        }

        /// <summary>
        /// The accessor's value must come strictly before the property's in MemberVisibility order,
        /// so equal visibility fails and is treated as invalid. The single exception is a
        /// ProtectedInternal accessor inside an Internal property.
        /// </summary>
        private static bool IsValidVisibilityForPropertyAccessor(MemberVisibility accessorVisibility, MemberVisibility parentPropertyVisibility)
        {
            return accessorVisibility < parentPropertyVisibility || (accessorVisibility == MemberVisibility.ProtectedInternal && parentPropertyVisibility == MemberVisibility.Internal);
        }

        /// <summary>
        /// Single-element convenience. A null element gives null.
        /// </summary>
        public DelimiterCapableBlock[] GetElementsEligibleForChange(LanguageElement element)
        {
            if (element == null)
                return null;

            return GetElementsEligibleForChange(new LanguageElement[] { element });
        }

        /// <summary>
        /// Gets all eligible elements for taking part in a visibility change.
        /// </summary>
        public DelimiterCapableBlock[] GetElementsEligibleForChange(IEnumerable<LanguageElement> elements)
        {
            if (elements == null)
                return null;

            // A lone property accessor is first expanded across overrides. If that adds nothing,
            // it falls through to the general walk, where accessors are not expanded.
            if (Count(elements) == 1)
            {
                PropertyAccessor accessor = First(elements) as PropertyAccessor;
                if (accessor != null)
                {
                    List<DelimiterCapableBlock> accessorResult = new List<DelimiterCapableBlock>();
                    AddValidElement(accessorResult, accessor, false);
                    if (accessorResult.Count > 0)
                        return accessorResult.ToArray();
                }
            }

            List<DelimiterCapableBlock> result = new List<DelimiterCapableBlock>();
            foreach (LanguageElement element in elements)
            {
                // Climbs parents until AddValidElement handles one. A selection with no
                // access-specified ancestor contributes nothing.
                for (LanguageElement current = element; current != null; current = current.Parent)
                {
                    if (AddValidElement(result, current, true))
                        break;
                }
            }

            // Returns null rather than an empty array. Callers check for null, and the Cast helper
            // passes it through.
            if (result.Count > 0)
                return result.ToArray();

            return null;
        }

        /// <summary>
        /// For an overridable member, the first override found in a referenced assembly pins the
        /// allowed set to that override's visibility, because the external declaration cannot be
        /// edited. Otherwise the element's own ValidVisibilities are used.
        /// </summary>
        public MemberVisibility[] GetSupportedVisibilities(AccessSpecifiedElement element)
        {
            if (element.IsVirtual || element.IsAbstract || element.IsOverride)
            {
                IMemberElement[] overrides = GetAllOverrides(element);
                if (overrides != null)
                {
                    foreach (IMemberElement memberElement in overrides)
                    {
                        if (memberElement.InReferencedAssembly)
                            return new MemberVisibility[] { memberElement.Visibility };
                    }
                }
            }

            return element.ValidVisibilities;
        }

        /// <summary>
        /// With exactly one supported visibility, a change is possible only while the element
        /// differs from it, that is, to align it. With several, the element's fixed flag decides. A
        /// null or empty set gives false.
        /// </summary>
        public bool CanChangeVisibility(AccessSpecifiedElement element)
        {
            if (element == null)
                return false;

            MemberVisibility[] supportedVisibilities = GetSupportedVisibilities(element);
            if (supportedVisibilities == null || supportedVisibilities.Length == 0)
                return false;

            if (supportedVisibilities.Length == 1)
                return element.Visibility != supportedVisibilities[0];

            return !element.VisibilityIsFixed;
        }

        #region ChangeVisibility methods

        /// <summary>
        /// Wraps a single accessor. Null is ignored.
        /// </summary>
        public void ChangeVisibility(PropertyAccessor accessor, MemberVisibility newVisibility)
        {
            if (accessor == null)
                return;

            ChangeVisibility(new PropertyAccessor[] { accessor }, newVisibility);
        }

        /// <summary>
        /// All changes are built first. Any exception while building discards the whole batch, so
        /// files are never partly edited. The undo text uses the requested visibility even where an
        /// accessor was reset to default.
        /// </summary>
        public void ChangeVisibility(IEnumerable<PropertyAccessor> accessors, MemberVisibility newVisibility)
        {
            if (accessors == null)
                return;

            FileChangeCollection changes = new FileChangeCollection();
            try
            {
                foreach (PropertyAccessor accessor in accessors)
                {
                    if (accessor == null || accessor.FileNode == null)
                        continue;

                    // Keywords come from the element's project language, falling back to the
                    // active language when there is no project.
                    string language = accessor.Project != null ? accessor.Project.Language : SolriNex.Language.Active;
                    MemberVisibility newAccessorVisibility = newVisibility;
                    MemberVisibility currentParentPropertyVisibility = accessor.ParentProperty.Visibility;
                    // A requested visibility that is not narrower than the property's is turned
                    // into Default, so the accessor's modifier is removed instead of written.
                    if (!IsValidVisibilityForPropertyAccessor(newAccessorVisibility, currentParentPropertyVisibility))
                        newAccessorVisibility = MemberVisibility.Default;

                    string filePath = accessor.FileNode.FilePath;
                    SourceRange whitespaceAfterVisibility = GetWhitespaceAfterVisibilityRange(accessor.FileNode, accessor.VisibilityRange);
                    SourcePoint rangeStart = accessor.Range.Start;
                    MemberVisibility defaultVisibility = accessor.GetDefaultVisibility();

                    FileChange accessorChange = GetVisibilityFileChange(filePath, whitespaceAfterVisibility, rangeStart, accessor.VisibilityRange, defaultVisibility, newAccessorVisibility, language);
                    if (accessorChange != null)
                        changes.Add(accessorChange);
                }
            }
            catch (Exception ex)
            {
                Log.SendException(ex);
                return;
            }

            ApplyFileChanges(changes, newVisibility);
        }

        /// <summary>
        /// Languages with visibility sections delegate the move to the language service. Other
        /// languages go through the collection path, where eligibility expansion applies.
        /// </summary>
        public void ChangeVisibility(AccessSpecifiedElement element, MemberVisibility newVisibility)
        {
            if (element == null)
                return;

            if (SolriNex.Language.SupportsVisibilitySections)
                SolriNex.Language.ChangeElementSectionVisibility(element, newVisibility);
            else
                ChangeVisibility(new AccessSpecifiedElement[] { element }, newVisibility);
        }

        /// <summary>
        /// Elements first pass through GetElementsEligibleForChange, so partial declarations and
        /// overrides change with the selection.
        /// </summary>
        public void ChangeVisibility(IEnumerable<AccessSpecifiedElement> elements, MemberVisibility newVisibility)
        {
            if (elements == null)
                return;

            // The down-cast assumes every eligible block is an access-specified element. The null
            // result for "nothing eligible" ends the method early.
            AccessSpecifiedElement[] eligibleElements = Cast<AccessSpecifiedElement>(GetElementsEligibleForChange(Cast(elements)));
            if (eligibleElements == null || eligibleElements.Length == 0)
                return;

            FileChangeCollection changes = new FileChangeCollection();

            try
            {
                foreach (AccessSpecifiedElement element in eligibleElements)
                {
                    if (element == null || element.FileNode == null)
                        continue;

                    string language = element.Project != null ? element.Project.Language : SolriNex.Language.Active;
                    string filePath = element.FileNode.FilePath;
                    SourcePoint rangeStart = element.Range.Start;
                    SourceRange whitespaceAfterVisibility = GetWhitespaceAfterVisibilityRange(element.FileNode, element.VisibilityRange);
                    MemberVisibility defaultVisibility = element.GetDefaultVisibility();

                    FileChange elementChange = GetVisibilityFileChange(filePath, whitespaceAfterVisibility, rangeStart, element.VisibilityRange, defaultVisibility, newVisibility, language);
                    if (elementChange != null)
                        changes.Add(elementChange);

                    // When a property's visibility changes, each accessor whose current visibility
                    // is no longer narrower than the new one has its modifier removed. These edits
                    // go in the same collection, so the whole change is one undo step.
                    Property property = element as Property;
                    if (property != null)
                    {
                        Get getter = property.Getter;
                        if (getter != null && !IsValidVisibilityForPropertyAccessor(getter.Visibility, newVisibility))
                        {
                            SourcePoint getterRangeStart = getter.Range.Start;
                            SourceRange getterVisibilityRange = getter.VisibilityRange;
                            SourceRange getterWhitespaceAfterVisibility = GetWhitespaceAfterVisibilityRange(element.FileNode, getterVisibilityRange);
                            MemberVisibility getterDefaultVisibility = getter.GetDefaultVisibility();
                            // An accessor with no written modifier has an invalid visibility
                            // range, so this returns null and no change is added.
                            FileChange getterChange = GetVisibilityFileChange(filePath, getterWhitespaceAfterVisibility, getterRangeStart, getterVisibilityRange, getterDefaultVisibility, MemberVisibility.Default, language);
                            if (getterChange != null)
                                changes.Add(getterChange);
                        }

                        Set setter = property.Setter;
                        if (setter != null && !IsValidVisibilityForPropertyAccessor(setter.Visibility, newVisibility))
                        {
                            SourcePoint setterRangeStart = setter.Range.Start;
                            SourceRange setterVisibilityRange = setter.VisibilityRange;
                            SourceRange setterWhitespaceAfterVisibility = GetWhitespaceAfterVisibilityRange(element.FileNode, setterVisibilityRange);
                            MemberVisibility setterDefaultVisibility = setter.GetDefaultVisibility();
                            FileChange setterChange = GetVisibilityFileChange(filePath, setterWhitespaceAfterVisibility, setterRangeStart, setterVisibilityRange, setterDefaultVisibility, MemberVisibility.Default, language);
                            if (setterChange != null)
                                changes.Add(setterChange);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                Log.SendException(ex);
                return;
            }

            // Applied only after every element was processed without an exception.
            ApplyFileChanges(changes, newVisibility);
        }
        #endregion
    }
}
