/*
 * A while loop element that also remembers the label marking the loop's start; a clone points to
 * that same label object rather than a copy.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    class AdvancedWhile : While
    {
        private Label _LoopStart;
        public Label LoopStart
        {
            get { return _LoopStart; }
            set { _LoopStart = value; }
        }

        protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options)
        {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);
            // Base data is copied for any non-null source, but the loop-start label is copied only
            // when the source is itself an AdvancedWhile.
            if (!(source is AdvancedWhile))
                return;
            _LoopStart = ((AdvancedWhile)source)._LoopStart;
        }
        public override BaseElement Clone(ElementCloneOptions options)
        {
            AdvancedWhile newWhile = new AdvancedWhile();
            newWhile.CloneDataFrom(this, options);
            return newWhile;
        }
    }
}
