/*
 * Holds an extern alias declaration as a leaf node whose only data of its own is its name. It has
 * no children, so visiting does nothing, enumeration yields nothing and replacement requests are
 * ignored. Cloning copies the name after the base data, and only when the source is also an extern
 * alias.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteExternAlias : LiteSolidElement, IExternAlias
    {
        private string _Name;

        public LiteExternAlias()
            : base()
        {
        }

        /// <summary>
        /// Chains to the parameterless constructor so that base setup runs before the name is
        /// stored; a null name is stored as given.
        /// </summary>
        public LiteExternAlias(string name)
            : this()
        {
            _Name = name;
        }

        protected override void Accept(IElementVisitor visitor)
        {
        }

        protected override IEnumerable<IElement> GetAllChildren()
        {
            yield break;
        }

        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
        {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);

            LiteExternAlias sourceExternAlias = source as LiteExternAlias;
            if (sourceExternAlias == null)
                return;
            // The name is assigned directly from the source, with no further copying.
            _Name = sourceExternAlias._Name;
        }

        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
        {
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options)
        {
            LiteExternAlias aClone = new LiteExternAlias();
            aClone.CloneDataFrom(this, options);
            return aClone;
        }

        public override string Name
        {
            get { return _Name; }
            set { _Name = value; }
        }

        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.ExternAlias;
            }
        }

        public override int ImageIndex
        {
            get
            {
                return 53;
            }
        }
    }
}
