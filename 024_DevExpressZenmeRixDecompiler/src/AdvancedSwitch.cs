/*
 * A switch element that remembers the goto leaving it and the labels that start its case blocks.
 * Callers fill SwitchBlockLabels and then look labels up by name with IsSwitchBlockLabel. Cloning
 * copies the goto reference and builds a new list holding the same label objects, so a clone can
 * add or remove labels without changing the source's list.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    public class AdvancedSwitch : Switch
    {
        private Goto _BreakGoto;
        public Goto BreakGoto
        {
            get { return _BreakGoto; }
            set { _BreakGoto = value; }
        }

        private List<Label> _SwitchBlockLabels = new List<Label>();
        internal List<Label> SwitchBlockLabels
        {
            get { return _SwitchBlockLabels; }
        }

        /// <summary>
        /// Searches linearly by name and skips null entries. The first match wins, and outLabel
        /// stays null when nothing matches.
        /// </summary>
        internal bool IsSwitchBlockLabel(string labelName, out Label outLabel)
        {
            outLabel = null;
            foreach (Label currentLabel in SwitchBlockLabels)
                if (currentLabel != null && currentLabel.Name == labelName)
                {
                    outLabel = currentLabel;
                    return true;
                }
            return false;
        }

        protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options)
        {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);
            // Base data is copied for any source, but the break goto and labels are copied only
            // from another AdvancedSwitch.
            if (!(source is AdvancedSwitch))
                return;
            _BreakGoto = ((AdvancedSwitch)source).BreakGoto;
            _SwitchBlockLabels = new List<Label>(((AdvancedSwitch)source).SwitchBlockLabels);
        }
        public override BaseElement Clone(ElementCloneOptions options)
        {
            AdvancedSwitch newSwitch = new AdvancedSwitch();
            newSwitch.CloneDataFrom(this, options);
            return newSwitch;
        }
    }
}
