/*
 * Defines the base for plug-in providers that supply dynamic lists, and a service that finds those
 * providers among the registered "DynamicList" plug-in extensions and merges their lists. Language
 * lookups take the language-specific providers or lists first and then the "*Neutral*" ones. The
 * merging methods keep a list only if its display name, template variable and comment together
 * form an id not seen before, and its context picker data is satisfied by the current context.
 * They throw when no provider is found, but they only log an exception raised while querying
 * providers and return whatever was gathered up to that point.
 */
using System;
using System.Collections;
using System.ComponentModel;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.Core;
using System.Collections.Generic;


namespace DevExpress.SolriNex.Core
{
    /// <summary>
    /// ProviderName serves as both the display text and the filter text.
    /// </summary>
    public abstract class DynamicListProviderBase : ProviderBase, IFilterable
    {
        [Browsable(false)]
        public abstract DynamicListCollection OnGetNamedLists(string name, string languageID);
        [Browsable(false)]
        public abstract DynamicListCollection OnGetLists();
        [Browsable(false)]
        public abstract LanguageDynamicLists OnGetLanguageDynamicLists(string languageID);

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string DisplayText
        {
            get { return ProviderName; }
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string FilterText
        {
            get { return ProviderName; }
        }

        /// <summary>
        /// When false, the single-argument Get skips OnGetNamedLists for this provider unless the
        /// provider's Name equals the requested list name.
        /// </summary>
        public abstract bool SupportsDynamicLists { get; }
    }
    public sealed class DynamicListProviderServices : Service
    {
        /// <summary>
        /// Marks providers and lists that apply to every language; a lookup for any other language
        /// pulls these in as well.
        /// </summary>
        const string STR_Neutral = "*Neutral*";
        internal DynamicListProviderServices() : base()
        {
        }

        #region Internals
        #region Required Overrides
        protected internal override string Name
        {
            get { return "DynamicList"; }
        }
        #endregion
        #endregion

        [Obsolete("Deprecated - use ProvidersList instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public StringProviderBase[] Providers
        {
            get
            {
                // CopyTo into the typed array throws if any registered extension is not a
                // StringProviderBase.
                PlugInExtension[] plugInExtensions = SolriNex.PlugInExtensions["DynamicList"];
                StringProviderBase[] result = new StringProviderBase[plugInExtensions.Length];
                plugInExtensions.CopyTo(result, 0);
                return result;
            }
        }

        public DynamicListProviderBase[] ProvidersList
        {
            get
            {
                PlugInExtension[] plugInExtensions = SolriNex.PlugInExtensions["DynamicList"];
                DynamicListProviderBase[] result = new DynamicListProviderBase[plugInExtensions.Length];
                plugInExtensions.CopyTo(result, 0);
                return result;
            }
        }

        /// <summary>
        /// Returns language-specific providers first, then neutral ones; for the neutral language
        /// itself the neutral set is fetched only once. For example, 2 language and 3 neutral
        /// providers give a 5-element array with the neutral ones at indexes 2 to 4.
        /// </summary>
        public DynamicListProviderBase[] ProvidersByLanguage(string languageID)
        {
            PlugInExtension[] languageProviders = SolriNex.PlugInExtensions["DynamicList", languageID];
            PlugInExtension[] neutralProviders = null;
            int neutralCount = 0;
            if (languageID != STR_Neutral)
            {
                neutralProviders = SolriNex.PlugInExtensions["DynamicList", STR_Neutral];
                if (neutralProviders != null)
                    neutralCount = neutralProviders.Length;
            }
            DynamicListProviderBase[] result = new DynamicListProviderBase[languageProviders.Length + neutralCount];
            languageProviders.CopyTo(result, 0);
            if (neutralCount > 0)
                neutralProviders.CopyTo(result, languageProviders.Length);

            return result;
        }

        /// <summary>
        /// A null name selects every DynamicList provider; otherwise only those found under that
        /// name are returned. When none exist this returns null rather than an empty array, and the
        /// public callers turn that into an exception.
        /// </summary>
        internal DynamicListProviderBase[] GetProviders(string dynamicListProviderName)
        {
            PlugInExtension[] plugInExtensions;

            if (dynamicListProviderName == null)
            {
                plugInExtensions = SolriNex.PlugInExtensions["DynamicList"];
            }
            else
            {
                plugInExtensions = SolriNex.PlugInExtensions.Find("DynamicList", dynamicListProviderName);
            }

            int count = 0;
            if (plugInExtensions != null)
                count = plugInExtensions.Length;
            if (count == 0)
                return null;

            DynamicListProviderBase[] result = new DynamicListProviderBase[count];
            plugInExtensions.CopyTo(result, 0);
            return result;
        }

        /// <summary>
        /// A null context imposes no restriction. Otherwise both the Selected and Excluded sets
        /// must report satisfied, with true and false as the second argument, and EndCheck runs
        /// even if a check throws.
        /// </summary>
        private bool ContextIsSatisfied(ContextPickerData context)
        {
            if (context == null)
                return true;

            SolriNex.Context.BeginCheck();
            try
            {
                bool matchesSelected = SolriNex.Context.Satisfied(context.Selected, true);
                bool matchesExcluded = SolriNex.Context.Satisfied(context.Excluded, false);
                return matchesSelected && matchesExcluded;
            }
            finally
            {
                SolriNex.Context.EndCheck();
            }
        }

        /// <summary>
        /// Adds each list whose id is new and whose context holds, and records the id so later
        /// providers or the neutral pass cannot add it again. totalCount grows by one per added
        /// list, and any null argument makes the call a no-op.
        /// </summary>
        private void AddMatchingLists(DynamicListCollection dynamicListArray, DynamicListCollection matchingLists, Hashtable foundLists, ref int totalCount)
        {
            if (dynamicListArray == null || matchingLists == null || foundLists == null)
                return;

            foreach (DynamicList dynamicList in matchingLists)
            {
                string id = dynamicList.DisplayName + dynamicList.TemplateVariable + dynamicList.Comment;
                if (!foundLists.Contains(id) && ContextIsSatisfied(dynamicList.Context))
                {
                    dynamicListArray.Add(dynamicList);
                    totalCount = totalCount + 1;
                    foundLists.Add(id, null);
                }
            }
        }

        /// <summary>
        /// Uses the active language and returns the first usable result. A provider whose Name
        /// equals the list name returns all its lists; otherwise the first provider that supports
        /// dynamic lists and returns a named collection with entries wins. Returns null if no
        /// provider applies, and does no context filtering.
        /// </summary>
        public DynamicListCollection Get(string dynamicListName)
        {
            string languageID = SolriNex.Language.Active;
            DynamicListProviderBase[] triggerProviders = ProvidersByLanguage(languageID);
            foreach (DynamicListProviderBase dynamicListProvider in triggerProviders)
            {
                if (dynamicListProvider.Name == dynamicListName)
                {
                    return dynamicListProvider.OnGetLists();
                }
                else
                {
                    if (dynamicListProvider.SupportsDynamicLists)
                    {
                        DynamicListCollection collection = dynamicListProvider.OnGetNamedLists(dynamicListName, languageID);
                        if (collection != null && collection.HasEntries)
                            return collection;
                    }
                }
            }
            return null;
        }

        public DynamicListCollection Get(string dynamicListName, string languageID)
        {
            return Get(null, dynamicListName, languageID);
        }

        /// <summary>
        /// Queries every matching provider, first for the requested language and then for the
        /// neutral one, sharing one id set so each list appears once in the result.
        /// </summary>
        public DynamicListCollection Get(string dynamicListProviderName, string dynamicListName, string languageID)
        {
            DynamicListProviderBase[] providers = GetProviders(dynamicListProviderName);
            if (providers == null || providers.Length == 0)
            {
                if (dynamicListProviderName == null)
                    throw new Exception("DynamicListProviders not found");
                else
                    throw new Exception(string.Format("DynamicListProvider {0} not found", dynamicListProviderName));
            }

            Hashtable foundLists = new Hashtable();
            DynamicListCollection dynamicListArray = new DynamicListCollection();

            int totalCount = 0;
            try
            {
                foreach (DynamicListProviderBase dynamicListProvider in providers)
                {
                    DynamicListCollection matchingLists = dynamicListProvider.OnGetNamedLists(dynamicListName, languageID);
                    AddMatchingLists(dynamicListArray, matchingLists, foundLists, ref totalCount);
                    if (languageID != STR_Neutral)
                    {
                        matchingLists = dynamicListProvider.OnGetNamedLists(dynamicListName, STR_Neutral);
                        AddMatchingLists(dynamicListArray, matchingLists, foundLists, ref totalCount);
                    }
                }
            }
            catch (Exception stableX)
            {
                // One failing provider ends the whole loop; lists gathered before the exception
                // are still returned.
                LogBase<DevExpress.SolriNex.Diagnostics.Core.Log>.SendException("Dynamic list don't satisfied Context Provider", stableX);
            }
            return dynamicListArray;
        }

        /// <summary>
        /// foundLists is shared across all variables and providers, so a list already taken under
        /// one variable name is skipped under any other.
        /// </summary>
        private void AddDynamicLists(LanguageDynamicLists result, LanguageDynamicLists listsForAdding, Dictionary<string, string> foundLists)
        {
            if (result == null || listsForAdding == null)
                return;

            foreach (DynamicListVariable dynamicLists in listsForAdding)
            {
                AddDynamicLists(result, dynamicLists, foundLists);
            }
        }
        private void AddDynamicLists(LanguageDynamicLists result, DynamicListVariable dynamicListVariable, Dictionary<string, string> foundLists)
        {
            if (result == null)
                return;

            string variableName = dynamicListVariable.VariableName;
            if (string.IsNullOrEmpty(variableName))
                return;

            DynamicListCollection resultDynamicLists = result.GetByVariableName(variableName);
            DynamicListCollection matchingLists = dynamicListVariable.DynamicLists;
            // The first provider to supply a variable gets a new entry of its own, filled below
            // like any later one.
            if (resultDynamicLists == null)
            {
                DynamicListVariable resultVariable = new DynamicListVariable(variableName);
                result.Add(resultVariable);
                resultDynamicLists = resultVariable.DynamicLists;
            }
            foreach (DynamicList dynamicList in matchingLists)
            {
                string id = dynamicList.DisplayName + dynamicList.TemplateVariable + dynamicList.Comment;
                if (!foundLists.ContainsKey(id) && ContextIsSatisfied(dynamicList.Context))
                {
                    resultDynamicLists.Add(dynamicList);
                    foundLists.Add(id, null);
                }
            }
        }

        /// <summary>
        /// Builds one LanguageDynamicLists for languageID by merging each provider's language lists
        /// and then its neutral lists into per-variable collections. Provider exceptions are
        /// logged, and the partly filled result is returned.
        /// </summary>
        public LanguageDynamicLists GetLanguageDynamicLists(string dynamicListProviderName, string languageID)
        {
            DynamicListProviderBase[] providers = GetProviders(dynamicListProviderName);
            LanguageDynamicLists result = new LanguageDynamicLists(languageID);
            if (providers == null || providers.Length == 0)
            {
                if (dynamicListProviderName == null)
                    throw new Exception("DynamicListProviders not found");
                else
                    throw new Exception(string.Format("DynamicListProvider {0} not found", dynamicListProviderName));
            }

            try
            {
                Dictionary<string, string> foundLists = new Dictionary<string, string>();
                foreach (DynamicListProviderBase dynamicListProvider in providers)
                {
                    LanguageDynamicLists matchingLists = dynamicListProvider.OnGetLanguageDynamicLists(languageID);
                    AddDynamicLists(result, matchingLists, foundLists);
                    if (languageID != STR_Neutral)
                    {
                        matchingLists = dynamicListProvider.OnGetLanguageDynamicLists(STR_Neutral);
                        AddDynamicLists(result, matchingLists, foundLists);
                    }
                }
            }
            catch (Exception stableX)
            {
                LogBase<DevExpress.SolriNex.Diagnostics.Core.Log>.SendException("Dynamic list don't satisfied Context Provider", stableX);
            }
            return result;
        }
    }
}
