/*
 * Two flow-break elements marked with ILeaveFlowBreak: a goto and a continue whose ToString output
 * starts with "Leave" or "LeaveContinue" followed by the label. The goto re-exposes its base label
 * for reading and writing. The continue receives its label in the constructor, and its own Label
 * setter ignores any assigned value.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    internal class LeaveGoto : Goto, ILeaveFlowBreak
    {
        public new string Label
        {
            get { return base.Label; }
            set { base.Label = value; }
        }

        public override BaseElement Clone(ElementCloneOptions options)
        {
            LeaveGoto clone = new LeaveGoto();
            clone.CloneDataFrom(this, options);
            return clone;
        }

        public override string ToString()
        {
            return "Leave " + Label;
        }
    }

    internal class LeaveContinue : AdvancedContinue, ILeaveFlowBreak
    {
        public LeaveContinue(string labelName)
            : base(labelName)
        { }

        public new string Label
        {
            get { return base.Label; }
            set { }
        }

        public override string ToString()
        {
            return "LeaveContinue " + Label;
        }
    }
}
