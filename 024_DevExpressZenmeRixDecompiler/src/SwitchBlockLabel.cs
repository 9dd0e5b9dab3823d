/*
 * A label for a switch block with an IsDefault flag; its display text is the name followed by "
 * (Switch)", or just "Switch" when the name is null or empty.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    class SwitchBlockLabel : Label
    {
        public Boolean IsDefault { get; set; }

        public override string ToString()
        {
            string blockType = string.Empty;
            blockType = "Switch";

            if (!string.IsNullOrEmpty(Name) && !string.IsNullOrEmpty(blockType))
                return Name + " (" + blockType + ")";

            if (string.IsNullOrEmpty(Name))
                return blockType;

            if (string.IsNullOrEmpty(blockType))
                return Name;

            return base.ToString();
        }
    }
}
