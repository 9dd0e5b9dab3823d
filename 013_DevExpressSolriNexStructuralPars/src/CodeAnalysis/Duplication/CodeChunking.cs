/*
 * Splits a parsed code tree into chunks for duplicate detection. ChunkingTask checks IElement
 * nodes against a ChunkingSettings, and each node that qualifies becomes its own one-node
 * CodeChunk. Only method elements qualify, and only when the Method flag is set.
 * GetChunksRecursively walks the whole subtree. GetChunks looks only at the nodes it is given and
 * does not descend into their children.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Parser;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
    [Flags]
    public enum ChunkingFlags
    {
        None        = 0x0,
        Namespace   = 0x1,
        Type        = 0x2,
        Method      = 0x4,
        Property    = 0x8,
        Event       = 0x10,
        /// <summary>
        /// Combines the five single-bit flags into 0x1F.
        /// </summary>
        All         = Namespace | Type | Method | Property | Event
    }

    public class ChunkingSettings
    {
        private ChunkingFlags _ChunkingFlags;

        public ChunkingSettings()
        {
        }

        public ChunkingFlags ChunkingFlags
        {
            get
            {
                return this._ChunkingFlags;
            }
            set
            {
                this._ChunkingFlags = value;
            }
        }
    }

    public class ChunkingTask
    {
        public ChunkingTask()
        {
        }

        #region private methods

        /// <summary>
        /// True only when every bit of flag is set in value. For example, value Method|Property
        /// (0xC) with flag Method (0x4) gives 0xC &amp; 0x4 = 0x4, which is true. A flag of None
        /// always gives true.
        /// </summary>
        private bool IsFlagSet(ChunkingFlags value, ChunkingFlags flag)
        {
            return ((value & flag) == flag);
        }

        private bool IsCodeChunk(ChunkingSettings settings, IElement node)
        {
            if (node is IMethodElement && IsFlagSet(settings.ChunkingFlags, ChunkingFlags.Method))
                return true;

            return false;
        }

        private CodeChunk CreateCodeChunk(IElement node)
        {
            CodeChunk chunk = new CodeChunk();
            chunk.AddNode(node);
            return chunk;
        }

        /// <summary>
        /// Pre-order depth-first walk, so a node's chunk is added before the chunks of its
        /// descendants. The walk keeps descending below a node that became a chunk, so a method
        /// nested in another method yields a chunk for each.
        /// </summary>
        private void CollectCodeChunks(List<CodeChunk> result, ChunkingSettings settings, IElement node)
        {
            if (IsCodeChunk(settings, node))
                result.Add(CreateCodeChunk(node));

            IEnumerable<IElement> childs = node.AllChildren;
            foreach (IElement child in childs)
            {
                CollectCodeChunks(result, settings, child);
            }
        }

        /// <summary>
        /// Checks each given node on its own without recursing, and skips the call entirely when
        /// the sequence is null.
        /// </summary>
        private void CollectCodeChunks(List<CodeChunk> result, ChunkingSettings settings, IEnumerable<IElement> nodes)
        {
            if (nodes == null)
                return;

            foreach (IElement node in nodes)
            {
                if (IsCodeChunk(settings, node))
                    result.Add(CreateCodeChunk(node));
            }
        }
        #endregion
        #region public methods
        /// <summary>
        /// Returns an empty list, not null, when the node or the settings are missing.
        /// </summary>
        public IEnumerable<CodeChunk> GetChunksRecursively(ChunkingSettings settings, IElement node)
        {
            List<CodeChunk> result = new List<CodeChunk>();
            if (node == null || settings == null)
                return result;

            CollectCodeChunks(result, settings, node);

            return result;
        }

        public IEnumerable<CodeChunk> GetChunks(ChunkingSettings settings, IEnumerable<IElement> nodes)
        {
            List<CodeChunk> result = new List<CodeChunk>();
            if (nodes == null || settings == null)
                return result;

            CollectCodeChunks(result, settings, nodes);

            return result;
        }
        #endregion
    }

    public class CodeChunk
    {
        private List<IElement> _Nodes;

        public CodeChunk()
        {
            this._Nodes = new List<IElement>();
        }

        #region public methods

        /// <summary>
        /// Null nodes are dropped, so NodeCount counts only the nodes that were actually stored.
        /// </summary>
        public void AddNode(IElement node)
        {
            if (node == null)
                return;

            this._Nodes.Add(node);
        }

        /// <summary>
        /// The index must lie in 0..NodeCount-1, or the list indexer throws
        /// ArgumentOutOfRangeException.
        /// </summary>
        public IElement GetNodeAt(int index)
        {
            return this._Nodes[index];
        }
        #endregion
        #region public properties
        /// <summary>
        /// Returns the internal list itself, so nodes added later through AddNode show through an
        /// enumeration the caller already holds.
        /// </summary>
        public IEnumerable<IElement> Nodes
        {
            get
            {
                return this._Nodes;
            }
        }

        public int NodeCount
        {
            get
            {
                return this._Nodes.Count;
            }
        }
        #endregion
    }
}
