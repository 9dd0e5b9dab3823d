/*
 * A variable subclass with the same constructors as its base; Clone creates an empty instance and
 * copies data into it, so the copy stays a PinnedVariable.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    internal class PinnedVariable : Variable
    {
        public PinnedVariable()
        { }
        public PinnedVariable(string type, string name) : base(type, name)
        { }
        public override BaseElement Clone(ElementCloneOptions options)
        {
            PinnedVariable clone = new PinnedVariable();
            clone.CloneDataFrom(this, options);
            return clone;
        }
    }
}
