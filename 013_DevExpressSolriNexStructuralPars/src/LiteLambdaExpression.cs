/*
 * Holds a lambda as an anonymous method expression that differs only in its element type and in
 * always reporting that its parameter list is present. Reading and writing add nothing beyond the
 * base data.
 */
using System;
using System.ComponentModel;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteLambdaExpression : LiteAnonymousMethodExpression, ILambdaExpression
    {
        public LiteLambdaExpression() : base() { }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options)
        {
            LiteLambdaExpression aClone = new LiteLambdaExpression();
            aClone.CloneDataFrom(this, options);
            return aClone;
        }

        public override void ReadData(BinaryReader reader)
        {
            base.ReadData(reader);
        }

        public override void WriteData(BinaryWriter writer)
        {
            base.WriteData(writer);
        }

        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.Lambda;
            }
        }

        /// <summary>
        /// The setter discards its value, so no assignment can make a lambda report an omitted
        /// parameter list.
        /// </summary>
        public override bool ParameterListOmitted
        {
            get
            {
                return false;
            }
            set { }
        }
    }
}
