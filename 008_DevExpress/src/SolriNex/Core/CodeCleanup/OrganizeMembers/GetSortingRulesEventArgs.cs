/*
 * Collects SortingRule objects from every event handler into one list, which the code that raised
 * the event reads back through Rules.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers
{
    public class GetSortingRulesEventArgs : EventArgs
    {
        List<SortingRule> _Rules;

        public GetSortingRulesEventArgs()
        {
            _Rules = new List<SortingRule>();
        }

        public void AddRule(SortingRule rule)
        {
            // A null rule is ignored.
            if (rule == null)
                return;
            _Rules.Add(rule);
        }

        public void AddRules(IEnumerable<SortingRule> rules)
        {
            // Unlike AddRule, null items are kept, and a null sequence makes AddRange throw
            // ArgumentNullException.
            _Rules.AddRange(rules);
        }

        public IEnumerable<SortingRule> Rules
        {
            get { return _Rules; }
        }
    }
}
