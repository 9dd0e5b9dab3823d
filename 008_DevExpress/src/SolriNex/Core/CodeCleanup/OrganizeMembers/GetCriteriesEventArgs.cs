/*
 * Collects Criteria from every event handler into one list, which the code that raised the event
 * reads back through Criteries once the handlers return.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace DevExpress.SolriNex.Core.CodeCleanup.OrganizeMembers
{
    public class GetCriteriesEventArgs : EventArgs
    {
        List<Criteria> _Criteria;

        public GetCriteriesEventArgs()
        {
            _Criteria = new List<Criteria>();
        }

        public void AddCriteria(Criteria criteria)
        {
            // A null criterion is dropped without an error.
            if (criteria == null)
                return;
            _Criteria.Add(criteria);
        }

        public void AddCritaries(IEnumerable<Criteria> criteries)
        {
            // There is no null filtering here: null items in the sequence are added, and a null
            // sequence makes AddRange throw ArgumentNullException.
            _Criteria.AddRange(criteries);
        }

        public IEnumerable<Criteria> Criteries
        {
            // Returns the internal list itself, not a copy.
            get { return _Criteria; }
        }
    }
}
