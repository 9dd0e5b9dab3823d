/*
 * A label tied to an exception block, whose display text combines the label name with the block
 * kind. Cloning copies the label data and gives the clone a new block info that carries only the
 * kind, not the source's offsets, class name or variable index.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    internal class ExceptionBlockLabel : Label {
        private ExceptionBlockInfo _ExceptionBlockInfo;
        public ExceptionBlockInfo ExceptionBlockInfo {
            get { return _ExceptionBlockInfo; }
            set { _ExceptionBlockInfo = value; }
        }

        public override string ToString() {
            string blockType = string.Empty;

            // Kinds without a case leave blockType empty.
            switch (_ExceptionBlockInfo.Type) {
                case ExceptionBlockType.Catch: blockType = "Catch"; break;
                case ExceptionBlockType.EndBlock: blockType = "EndBlock"; break;
                case ExceptionBlockType.EndTry: blockType = "EndTry"; break;
                case ExceptionBlockType.Finally: blockType = "Finally"; break;
                case ExceptionBlockType.Try: blockType = "Try"; break;
            }

            // With both a name and a kind the result looks like "L1 (Catch)"; with only one of
            // them, just that part is returned.
            if (!string.IsNullOrEmpty(Name) && !string.IsNullOrEmpty(blockType))
                return Name + " (" + blockType + ")";

            if (string.IsNullOrEmpty(Name))
                return blockType;

            if (string.IsNullOrEmpty(blockType))
                return Name;

            return base.ToString();
        }

        public override BaseElement Clone(ElementCloneOptions options) {
            ExceptionBlockLabel clone = new ExceptionBlockLabel();
            clone.CloneDataFrom(this, options);
            clone.ExceptionBlockInfo = new ExceptionBlockInfo(ExceptionBlockInfo.Type);
            return clone;
        }
    }
}
