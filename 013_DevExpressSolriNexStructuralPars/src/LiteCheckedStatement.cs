/*
 * A checked block: a fake statement with its own element type, taking its children, cloning and
 * serialization from LiteFakeStatement.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteCheckedStatement : LiteFakeStatement, ICheckedStatement
    {
        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.CheckedStatement;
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
