/*
 * An unsafe block: a fake statement with its own element type, taking its children, cloning and
 * serialization from LiteFakeStatement.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteUnsafeStatement : LiteFakeStatement, IUnsafeStatement
    {
        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.UnsafeStatement;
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
