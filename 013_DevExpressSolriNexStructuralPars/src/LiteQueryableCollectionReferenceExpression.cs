/*
 * Holds a reference to a queryable collection, built from one main expression plus a list of
 * additional expressions. The main expression is the node's single child for visiting,
 * enumeration, replacement and resolution. The additional ones sit in a collection created with
 * the object, and they are cloned and serialized alongside it. Both kinds get this node as their
 * parent when assigned, through SetExpression and AddAdditionalExpression. WriteData writes the
 * base data, the main expression and then the additional collection, and ReadData reads them back
 * in that order.
 */
using System;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteQueryableCollectionReferenceExpression : LiteExpression, IQueryableCollectionReferenceExpression
    {
        private LiteExpression _Expression;
        /// <summary>
        /// Created with the instance, unlike the lazily created lists of the statement classes, so
        /// AddAdditionalExpression can append to it at once.
        /// </summary>
        private LiteExpressionCollection _AdditionalExpressions = new LiteExpressionCollection();

        public LiteQueryableCollectionReferenceExpression()
            : base()
        {
        }
        public LiteQueryableCollectionReferenceExpression(LiteExpression expression)
            : this()
        {
            SetExpression(expression);
        }

        /// <summary>
        /// Only the main expression is matched, by reference; a replacement that is not a
        /// LiteExpression clears it.
        /// </summary>
        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
        {
            if (_Expression == oldElement)
                SetExpression(newElement as LiteExpression);
        }

        protected override void Accept(IElementVisitor visitor)
        {
            if (_Expression != null)
                visitor.Visit(_Expression as IElement);
        }

        protected override IEnumerable<IElement> GetAllChildren()
        {
            if (_Expression != null)
                yield return _Expression;
        }

        /// <summary>
        /// Every assignment of the main expression passes through here, which keeps its parent link
        /// in step with the field.
        /// </summary>
        protected void SetExpression(LiteExpression expression)
        {
            _Expression = expression;
            if (_Expression != null)
                _Expression.SetParent(this);
        }

        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
        {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);
            if (!(source is LiteQueryableCollectionReferenceExpression))
                return;
            LiteQueryableCollectionReferenceExpression sourceReference = (LiteQueryableCollectionReferenceExpression)source;
            if (sourceReference._Expression != null)
                SetExpression(sourceReference._Expression.Clone(options) as LiteExpression);
            // Copies are appended one by one through AddAdditionalExpression, which skips null
            // entries and gives each copy this node as its parent.
            if (sourceReference._AdditionalExpressions != null)
                foreach (LiteExpression additionalReference in sourceReference._AdditionalExpressions)
                    if (additionalReference != null)
                        AddAdditionalExpression(additionalReference.Clone() as LiteExpression);
        }

        public override LiteElement Clone(ElementCloneOptions options)
        {
            LiteQueryableCollectionReferenceExpression aClone = new LiteQueryableCollectionReferenceExpression();
            aClone.CloneDataFrom(this, options);
            return aClone;
        }

        /// <summary>
        /// Resolution is handed entirely to the main expression; with no main expression the result
        /// is null.
        /// </summary>
        public override IElement Resolve(ISourceTreeResolver resolver)
        {
            if (_Expression == null)
                return null;

            return _Expression.Resolve(resolver);
        }

        public override void ReadData(BinaryReader reader)
        {
            base.ReadData(reader);
            SetExpression(LiteElement.Read(reader) as LiteExpression);
            ReadElements(ref _AdditionalExpressions, reader, FirstFile as SourceFile);
        }

        public override void WriteData(BinaryWriter writer)
        {
            base.WriteData(writer);
            LiteElement.Write(writer, _Expression);
            LiteElement.Write(writer, _AdditionalExpressions);
        }

        /// <summary>
        /// Appends at the end, so additional expressions keep the order in which they were added or
        /// cloned.
        /// </summary>
        public void AddAdditionalExpression(LiteExpression expression)
        {
            if (expression == null)
                return;
            AdditionalExpressions.Add(expression);
            expression.SetParent(this);
        }

        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.QueryableCollectionReference;
            }
        }

        public override int ImageIndex
        {
            get
            {
                return 18;
            }
        }

        public IExpression Expression
        {
            get
            {
                return _Expression;
            }
        }

        public LiteExpressionCollection AdditionalExpressions
        {
            get
            {
                return _AdditionalExpressions;
            }
        }

        IExpressionCollection IQueryableCollectionReferenceExpression.AdditionalExpressions
        {
            get { return AdditionalExpressions; }
        }
    }
}
