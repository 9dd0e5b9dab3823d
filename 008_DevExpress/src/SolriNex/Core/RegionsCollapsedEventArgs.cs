/*
 * Event data carrying the source ranges that were collapsed; its internal constructor lets only
 * this assembly raise it.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
    public class RegionsCollapsedEventArgs : EventArgs {
        private IEnumerable<SourceRange> _Ranges;
        internal RegionsCollapsedEventArgs(IEnumerable<SourceRange> ranges) : base() {
            // The sequence reference is kept without copying or enumerating it.
            _Ranges = ranges;
        }
        public IEnumerable<SourceRange> Ranges { get { return _Ranges; } }
    }
}
