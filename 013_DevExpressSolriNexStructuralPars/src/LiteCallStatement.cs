/*
 * Holds a statement made of one called expression, which is its only child for visiting,
 * enumeration, replacement, cloning and serialization. Every assignment, including those made
 * while reading and cloning, goes through the CalledExpression setter, so the expression's parent
 * is set to this statement. Its element type is the Statement type inherited from LiteStatement.
 */
using System.Collections.Generic;
using System.IO;


namespace DevExpress.SolriNex.StructuralParser
{
    class LiteCallStatement : LiteStatement, ICallStatement
    {
        private LiteExpression _CalledExpression;
        protected override void Accept(IElementVisitor visitor)
        {
            if (_CalledExpression != null)
                visitor.Visit(_CalledExpression as IElement);
        }

        protected override IEnumerable<IElement> GetAllChildren()
        {
            if (_CalledExpression != null)
                yield return _CalledExpression;
        }

        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
        {
            if (source == null)
                return;

            base.CloneDataFrom(source, options);

            LiteCallStatement sourceCall = source as LiteCallStatement;
            if (sourceCall == null)
                return;

            if (sourceCall._CalledExpression != null)
                CalledExpression = sourceCall._CalledExpression.Clone(options) as LiteExpression;
        }

        /// <summary>
        /// Matches by reference; if newElement is not a LiteExpression the as-cast yields null and
        /// the called expression is cleared.
        /// </summary>
        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
        {
            if (_CalledExpression == oldElement)
                CalledExpression = newElement as LiteExpression;
        }

        public override LiteElement Clone(ElementCloneOptions options)
        {
            LiteCallStatement aClone = new LiteCallStatement();
            aClone.CloneDataFrom(this, options);
            return aClone;
        }

        public override void ReadData(BinaryReader reader)
        {
            base.ReadData(reader);
            // Goes through the setter rather than the field so the freshly read expression gets
            // this statement as its parent.
            CalledExpression = (LiteExpression)LiteElement.Read(reader, FirstSourceFile);
        }

        public override void WriteData(BinaryWriter writer)
        {
            base.WriteData(writer);
            LiteElement.Write(writer, _CalledExpression);
        }

        public LiteExpression CalledExpression
        {
            get{return _CalledExpression;}
            set
            {
                // A null value clears the expression and sets no parent.
                _CalledExpression = value;
                if (_CalledExpression != null)
                    _CalledExpression.SetParent(this);
            }
        }

        public override int ImageIndex
        {
            get
            {
                return 58;
            }
        }

        IExpression ICallStatement.CalledExpression
        {
            get { return _CalledExpression; }
        }
    }
}
