/*
 * A goto subclass whose clone keeps the derived type, and a label subclass that adds an IsClone
 * flag, which defaults to false.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    public class CorrectGoto : Goto
    {
        public override BaseElement Clone(ElementCloneOptions options)
        {
            CorrectGoto clone = new CorrectGoto();
            clone.CloneDataFrom(this, options);
            return clone;
        }
    }

    public class CorrectLabel : Label
    {
        private bool _IsClone;
        public bool IsClone
        {
            get { return _IsClone; }
            set { _IsClone = value; }
        }
    }
}
