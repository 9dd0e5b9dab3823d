/*
 * Extends the parser's return element with a label name, which ToString appends in braces: a label
 * L1 gives the base text followed by " {L1} ".
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    public class AdvancedReturn : Return
    {
        private string _Label = "";
        public string Label
        {
            get { return _Label; }
            protected set { _Label = value; }
        }

        public AdvancedReturn(string label)
        {
            Label = label;
        }

        public override string ToString()
        {
            return base.ToString() + " {" + Label + "} ";
        }
    }
}
