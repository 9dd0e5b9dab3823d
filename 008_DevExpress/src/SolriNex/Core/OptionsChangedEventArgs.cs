/*
 * Event data handing listeners the OptionsPageCollection given at construction, returned unchanged
 * by OptionsPages.
 */
using System;

namespace DevExpress.SolriNex.Core {
    public class OptionsChangedEventArgs : EventArgs {
        private OptionsPageCollection _OptionsPages;

        public OptionsChangedEventArgs(OptionsPageCollection aOptionsPages) {
            _OptionsPages = aOptionsPages;
        }

        public OptionsPageCollection OptionsPages {
            get { return _OptionsPages; }
        }
    }
}
