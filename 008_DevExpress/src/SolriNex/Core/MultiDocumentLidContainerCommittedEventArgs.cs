/*
 * Event data for a commit on a container, holding the container plus its text before and after the
 * change; all three are set once in the constructor and read back through getters.
 */
using System;

namespace DevExpress.SolriNex.Core {
    public class MultiDocumentLidContainerCommittedEventArgs : EventArgs {
        private IMultiDocumentLinkedIdentifierContainter _Container;
        private string _OldText;
        private string _NewText;

        /// <summary>
        /// Arguments are stored as given with no null checks, so a null container or text reaches
        /// listeners unchanged.
        /// </summary>
        public MultiDocumentLidContainerCommittedEventArgs(IMultiDocumentLinkedIdentifierContainter container, String oldText, String newText) {
            _Container = container;
            _OldText = oldText;
            _NewText = newText;
        }
        public IMultiDocumentLinkedIdentifierContainter Container { get { return _Container; } }
        public String OldText { get { return _OldText; } }
        public String NewText { get { return _NewText; } }
    }
}
