using System.Collections.Generic;

#if Embedded
using CR_Declarations;
#else
using DevExpress.SolriNex.Core;
#endif

namespace DevExpress.SolriNex.Core
{
    public abstract class ProviderSuppressionChange
    {
        private string _ProviderName;
        public ProviderSuppressionChange(string providerName)
        {
            _ProviderName = providerName;
        }
        public string ProviderName { get { return _ProviderName; } }
        public abstract ProviderSuppressionChangeType ChangeType { get; }
    }

    public class ProviderSuppressionScopeChangesChange : ProviderSuppressionChange
    {
        private List<ProviderSuppressionScopeChange> _ScopeChanges;
        public ProviderSuppressionScopeChangesChange(string providerName, IEnumerable<ProviderSuppressionScopeChange> scopeChanges)
            : base(providerName)
        {
            if (scopeChanges != null)
                _ScopeChanges = new List<ProviderSuppressionScopeChange>(scopeChanges);
        }
        public override ProviderSuppressionChangeType ChangeType
        {
            get
            {
                return ProviderSuppressionChangeType.ScopeChanges;
            }
        }
        public IEnumerable<ProviderSuppressionScopeChange> ScopeChanges
        {
            get
            {
                if (_ScopeChanges != null)
                {
                    foreach (ProviderSuppressionScopeChange scopeChange in _ScopeChanges)
                        yield return scopeChange;
                }
            }
        }

    }
}
