/*
 * Gives each element of a code block a reference made of a block index and a child index. It keeps
 * maps in both directions, so elements can be turned into references and back. The reverse map is
 * keyed by the reference's string form, so a lookup succeeds with any ElementNodeRef whose fields
 * match, not only with the instance created here.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class ElementNodeRefCache {
        Dictionary<IElement, ElementNodeRef> _ElementToRefHash;
        Dictionary<string, IElement> _RefToElementHash;

        public ElementNodeRefCache() {
            _ElementToRefHash = new Dictionary<IElement, ElementNodeRef>();
            _RefToElementHash = new Dictionary<string, IElement>();
        }

        /// <summary>
        /// Dictionary.Add throws if the element, or a reference with the same block and child
        /// index, is already cached, so caching the same block index twice throws.
        /// </summary>
        void CacheElement(IElement child, int blockIndex, int childIndex) {
            if (child == null)
                return;
            ElementNodeRef nodeRef = new ElementNodeRef();
            nodeRef.BlockIndex = blockIndex;
            nodeRef.ChildIndex = childIndex;
            _ElementToRefHash.Add(child, nodeRef);
            _RefToElementHash.Add(nodeRef.ToString(), child);
        }

        /// <summary>
        /// Flattens in pre-order, yielding each child before its own descendants.
        /// </summary>
        IEnumerable<IElement> GetFlatChildren(IElement element) {
            if (element == null)
                yield break;
            IEnumerable<IElement> children = element.AllChildren;
            if (children == null)
                yield break;
            foreach (IElement child in children) {
                yield return child;

                IEnumerable<IElement> flatChilds = GetFlatChildren(child);
                if (flatChilds == null)
                    continue;
                foreach (IElement flatChild in flatChilds) {
                    yield return flatChild;
                }
            }
        }

        /// <summary>
        /// The block itself gets child index 0, and its descendants are numbered from 1 in
        /// pre-order. An element reached more than once is numbered only on its first visit. For
        /// example, block B with children X (which has child Y) and Z gives B=0, X=1, Y=2, Z=3.
        /// </summary>
        public void CacheBlock(IElement block, int blockIndex) {
            if (block == null)
                return;
            CacheElement(block, blockIndex, 0);
            IEnumerable<IElement> children = GetFlatChildren(block);
            DictionaryBasedHashSet<IElement> set = new DictionaryBasedHashSet<IElement>();
            int childIndex = 1;
            foreach (IElement child in children) {
                if (set.Contains(child))
                    continue;
                set.Add(child);

                CacheElement(child, blockIndex, childIndex); childIndex++;
            }
        }

        /// <summary>
        /// Returns null for a null element or one that was never cached.
        /// </summary>
        public ElementNodeRef GetNodeRef(IElement node) {
            if (node == null)
                return null;
            ElementNodeRef result;
            if (_ElementToRefHash.TryGetValue(node, out result))
                return result;
            return null;
        }

        /// <summary>
        /// Looks up by the string form, so only matching block and child indexes matter.
        /// </summary>
        public IElement GetNode(ElementNodeRef nodeRef) {
            if (nodeRef == null)
                return null;
            IElement result;
            if (_RefToElementHash.TryGetValue(nodeRef.ToString(), out result))
                return result;
            return null;
        }
    }


    public class ElementNodeRef {
        public int BlockIndex;
        public int ChildIndex;

        /// <summary>
        /// Produces a string such as [2:5], which also serves as the reverse map's key.
        /// </summary>
        public override string ToString() {
            return "[" + BlockIndex + ":" + ChildIndex + "]";
        }

        /// <summary>
        /// The hash follows the string form, so references with equal indexes hash alike.
        /// </summary>
        public override int GetHashCode() {
			string str = ToString();
			return str.GetHashCode();
        }
    }
}
