/*
 * An initialized variable subtype; Clone builds a new instance with the same name before copying
 * the base data, so the copy keeps this derived type.
 */
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler
{
    internal class InitializedUnusedVariable : InitializedVariable
    {
        public InitializedUnusedVariable(string name)
            : base(name)
        { }

        public override BaseElement Clone(ElementCloneOptions options)
        {
            InitializedUnusedVariable clone = new InitializedUnusedVariable(Name);
            clone.CloneDataFrom(this, options);
            return clone;
        }
    }
}
