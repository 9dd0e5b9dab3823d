/*
 * Supplies the worker with a fixed solution, an issue cache and a provider set loaded once.
 * Suppression is turned off entirely. Provider options are read from a file when the object is
 * constructed. The provider list is built on first use from the loader and then has those options
 * applied. Enabled providers and the duplicate-code provider are both taken from that one list.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;

namespace DevExpress.SolriNex.StaticAnalysisTools.StandAlone {
    public class StandAloneCodeIssueWorkerEnvironment : CodeIssueWorkerEnvironment
    {
        #region Fields & properties
        private SolutionElement _Solution;
        private CodeIssuesCache _Cache;
        private ProviderOptions _ProviderOptions;
        private List<CodeIssueProvider> _Providers;
        ICodeIssueProvidersLoader _ProvidersLoader;
        private CodeIssueProvider _DuplicateCodeIssueProvider;
        #endregion

        #region Конструктор
        public StandAloneCodeIssueWorkerEnvironment(ICodeIssueUIOptions options, SolutionElement solution, CodeIssuesCache cache, 
            string providersOptionsFile,
            ICodeIssueProvidersLoader providersLoader)
            : base(options) {
            _Solution = solution;
            _Cache = cache;
            // The options file is read immediately, so a load problem appears at construction
            // rather than on the first analysis.
            _ProviderOptions = ProviderOptions.Load(providersOptionsFile);
            _ProvidersLoader = providersLoader;
        }
        #endregion

        #region Getting data
        /// <summary>
        /// Built once, on first access. Later changes to the loader or the options do not affect
        /// it, and a null loader gives an empty list.
        /// </summary>
        private List<CodeIssueProvider> Providers {
            get {
                if(_Providers == null) {
                    _Providers = new List<CodeIssueProvider>();
                    if(_ProvidersLoader != null) {
                        IEnumerable<CodeIssueProvider> providers = _ProvidersLoader.GetCodeIssueProviders();
                        if(providers != null)
                            _Providers.AddRange(providers);
                    }
                    if(this.ProviderOptions != null)
                        this.ProviderOptions.Apply(_Providers);
                }
                return _Providers;
            }
        }
        #endregion
        #region Operations
        /// <summary>
        /// Nothing is suppressed in stand-alone runs, and GetSuppressionScope returns no scope.
        /// </summary>
        public override bool IsSuppressed(CodeIssueProvider provider, ISuppressionScope scope) {
            return false;
        }
        #endregion
        #region Queries
        public override bool HasCachedCodeIssues(SourceFile fileNode) {
            return (_Cache != null) && _Cache.HasCachedCodeIssues(fileNode);
        }
        /// <summary>
        /// A new array is made on each call, and only providers whose Enabled flag is set are
        /// included.
        /// </summary>
        public override CodeIssueProvider[] GetEnabledProviders() {
            List<CodeIssueProvider> result = new List<CodeIssueProvider>();
            foreach(CodeIssueProvider provider in Providers) {
                if(provider.Enabled)
                    result.Add(provider);
            }
            return result.ToArray();
        }
        public override SolutionElement GetSolutionInfo() {
            return _Solution;
        }
        public override ISuppressionScope GetSuppressionScope(IElement element) {
            return null;
        }
        public override IEnumerable<CodeIssue> GetCachedCodeIssues(SourceFile fileNode) {
            return _Cache.GetCachedCodeIssues(fileNode);
        }
        public ProviderOptions ProviderOptions {
            get { return _ProviderOptions; }
        }
        /// <summary>
        /// Found by matching ProviderName against "DuplicateCode" and cached once found. When no
        /// provider matches, the list is scanned again on every call and null is returned.
        /// </summary>
        public CodeIssueProvider DuplicateCodeIssueProvider {
            get {
                if(_DuplicateCodeIssueProvider != null)
                    return _DuplicateCodeIssueProvider;
                foreach(CodeIssueProvider provider in Providers) {
                    if(provider.ProviderName == "DuplicateCode") {
                        _DuplicateCodeIssueProvider = provider;
                        break;
                    }
                }
                return _DuplicateCodeIssueProvider;
            }
        }
        #endregion
    }
}
