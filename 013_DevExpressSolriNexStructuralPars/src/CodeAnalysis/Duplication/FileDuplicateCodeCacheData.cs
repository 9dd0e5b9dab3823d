/*
 * Describes a duplicate code block fingerprint by index, hash, text range and block index. It
 * holds a back-reference to its owning file cache, which loads the block's nodes on demand. A
 * separate internal holder collects fingerprint nodes in insertion order.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    internal class DuplicateCodeBlockFingerPrintNodes {
        List<IElement> _Nodes;

        public DuplicateCodeBlockFingerPrintNodes() {
            _Nodes = new List<IElement>();
        }

        public void AddNodes(IEnumerable<IElement> nodes) {
            if (nodes == null)
                return;
            _Nodes.AddRange(nodes);
        }

        /// <summary>
        /// Returns null when no nodes have been added.
        /// </summary>
        public IElement GetFirstNode() {
            if (_Nodes == null || _Nodes.Count == 0)
                return null;
            return _Nodes[0];
        }

        public IEnumerable<IElement> Nodes {
            get { return _Nodes; }
        }
    }
    public class DuplicateCodeBlockFingerPrint {
        public int Index;
        public int HashCode;
        public TextRange Range;
        public int BlockIndex;
        public FileDuplicateCodeCache Parent;

        public DuplicateCodeBlockFingerPrint() {
        }

        /// <summary>
        /// Without a parent, returns an empty array rather than null.
        /// </summary>
        public IEnumerable<IElement> LoadNodes() {
            if (Parent == null)
                return new IElement[0];
            return Parent.LoadFingerPrintNodes(this);
        }
    }
}
