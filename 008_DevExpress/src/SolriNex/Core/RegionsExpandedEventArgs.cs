/*
 * Event data carrying the source ranges that were expanded, mirroring the collapsed counterpart;
 * only this assembly can construct it.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
    public class RegionsExpandedEventArgs : EventArgs {
        private IEnumerable<SourceRange> _Ranges;
        internal RegionsExpandedEventArgs(IEnumerable<SourceRange> ranges) : base() {
            // The reference is kept as is and is not enumerated here.
            _Ranges = ranges;
        }
        public IEnumerable<SourceRange> Ranges { get { return _Ranges; } }
    }
}
