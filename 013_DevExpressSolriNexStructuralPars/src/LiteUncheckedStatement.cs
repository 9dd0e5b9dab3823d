/*
 * An unchecked block: a fake statement with its own element type, taking its children, cloning and
 * serialization from LiteFakeStatement.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteUncheckedStatement : LiteFakeStatement, IUncheckedStatement
    {
        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.UncheckedStatement;
            }
        }

        public override int ImageIndex
        {
            get
            {
                return 0;
            }
        }
    }
}
