/*
 * Base for statement nodes: its default element type is Statement, it keeps a flag bit for a
 * delimited block, and it can list its block children with fake statements flattened out.
 */
using System;
using System.IO;
using System.Collections.Generic;


namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    abstract class LiteStatement : LiteSolidElement, IStatement
    {
        /// <summary>
        /// Each LiteFakeStatement among the code children is replaced by its own children, not
        /// recursively; for code children a, fake(b, c), d the result is a, b, c, d.
        /// </summary>
        public IEnumerable<IElement> GetBlockChildren()
        {
            List<IElement> result = new List<IElement>();
            foreach(IElement childElement in CodeChildren)
            {
                LiteFakeStatement childFake = childElement as LiteFakeStatement;
                if(childFake != null)
                {
                    result.AddRange(childFake.AllChildren);
                }
                else
                {
                    result.Add(childElement);
                }
            }

            return result;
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
                return LanguageElementType.Statement;
            }
        }
        public bool HasDelimitedBlock
        {
            get { return LiteElementHelper.BitIsSet(_Flags, 1); }
            set { LiteElementHelper.ChangeBit(ref _Flags, 1, value); }
        }
    }
}
