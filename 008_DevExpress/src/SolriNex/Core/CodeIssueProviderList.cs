/*
 * Works through one lazily created instance that the static members use. Providers and Get build a
 * new array on every call, so an array taken earlier does not reflect later additions. Get scans
 * that array and returns the first provider whose ProviderName matches with a case-sensitive
 * comparison.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core
{
    /// <summary>
    /// Looks up code-issue providers by ProviderName. Before SolriNex is initialized, providers
    /// come from a private collection filled by Add. After that, they come from the plug-in
    /// extensions registered under "CodeIssue".
    /// </summary>
    public sealed class CodeIssueProviderList
    {
        private static CodeIssueProviderList _Instance;

        private PlugInExtensionCollection _Collection;

        private const string ExtensionName = "CodeIssue";

        public static CodeIssueProvider[] Providers { get { return GetProviders(); } }

        private static CodeIssueProviderList Instance
        {
            get
            {
                if (_Instance == null)
                    _Instance = new CodeIssueProviderList();
                return _Instance;
            }
        }

        private PlugInExtensionCollection Collection
        {
            get
            {
                if(_Collection == null)
                    _Collection = new PlugInExtensionCollection(ExtensionName);
                return _Collection;
            }
        }

        private void AddIfNeeded(CodeIssueProvider provider)
        {
            if (provider == null)
                return;
            // Duplicates are detected by Name, not ProviderName. A later provider with an existing
            // Name is ignored and the first one stays.
            if (Collection.Contains(provider.Name))
                return;
            Collection.Add(provider);
        }

        private static bool InnerCollectionUsed
        {
            get
            {
                // Read on every call, so the source switches as soon as initialization completes.
                // From then on, providers added earlier through Add are no longer returned.
                return !SolriNex.Initialized;
            }
        }


        /// <summary>
        /// Has no effect once SolriNex is initialized.
        /// </summary>
        public static void Add(CodeIssueProvider provider)
        {
            if (InnerCollectionUsed)
            {
                Instance.AddIfNeeded(provider);
            }
        }

        private static CodeIssueProvider[] GetProviders()
        {
            // Every entry must actually be a CodeIssueProvider; otherwise the array copy below
            // throws InvalidCastException.
            PlugInExtension[] providers = InnerCollectionUsed ? Instance.Collection.ToArray() : SolriNex.PlugInExtensions[ExtensionName];
            CodeIssueProvider[] codeIssueProviders = new CodeIssueProvider[providers.Length];
            providers.CopyTo(codeIssueProviders, 0); 
            return codeIssueProviders;
        }

        private static CodeIssueProvider FindCodeIssue(CodeIssueProvider[] providers, string name)
        {
            if (providers == null)
                return null;
            // Linear search where the first match wins. With name null, a provider whose
            // ProviderName is null matches, because String.Compare treats two nulls as equal.
            foreach (CodeIssueProvider provider in providers)
                if (String.Compare(provider.ProviderName, name, false) == 0)
                    return provider;
            return null;
        }

        public static CodeIssueProvider Get(string name)
        {
            return FindCodeIssue(GetProviders(), name);
        }


    }
}
