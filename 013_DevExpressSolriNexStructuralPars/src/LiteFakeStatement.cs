/*
 * Groups child elements under a statement node that other code can flatten away:
 * LiteStatement.GetBlockChildren replaces any fake statement, including the checked, unchecked and
 * unsafe subclasses, with its own children. The children live in a lazily created list; paths that
 * only read it check the field for null, and CodeChildren hands out a shared empty collection
 * instead. Children are added at a position through InsertChild or at the end through AddChild,
 * read and written after the base data, and deep-cloned with the copies attached to the new node.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;


namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteFakeStatement : LiteStatement, IFakeStatement
    {
        private IElementCollection _ChildList;
        /// <summary>
        /// The list is created on the first AddChild or InsertChild and stays null until then.
        /// </summary>
        private IElementCollection ChildList
        {
            get
            {
                if(_ChildList == null)
                    _ChildList = new IElementCollection();
                return _ChildList;
            }
        }

        public LiteFakeStatement() : base() { }

        protected override void Accept(IElementVisitor visitor)
        {
            if(_ChildList != null)
                LiteModelUtils.VisitNodeList(_ChildList, visitor);
        }

        /// <summary>
        /// Children that are not LiteElement are ignored. Before any child has been added there is
        /// no list, and one is created.
        /// </summary>
        protected override void InsertChild(int index, IElement child)
        {
            LiteElement childLite = child as LiteElement;
            if(childLite == null)
                return;
            ChildList.Insert(index, childLite);
            childLite.SetParent(this);
        }

        protected override IEnumerable<IElement> GetAllChildren()
        {
            if(_ChildList != null)
                foreach(LiteElement element in _ChildList)
                    yield return element;
        }

        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
        {
            if (source == null)
                return;

            base.CloneDataFrom(source, options);
            // A source of another type contributes only its base data; no children are copied.
            if (!(source is LiteFakeStatement))
                return;

            LiteFakeStatement sourceFake = (LiteFakeStatement)source;

            if (sourceFake._ChildList != null)
            {
                _ChildList = sourceFake._ChildList.DeepClone(options);
                // Attaches the cloned children to this node, not to the source they were copied
                // from.
                SetParent(_ChildList);
            }
        }

        /// <summary>
        /// Looks the old element up first, so a request for an element that is not a child leaves
        /// the list unchanged.
        /// </summary>
        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
        {
            if (LiteElementHelper.Contains(_ChildList, oldElement))
                LiteElementHelper.Replace(_ChildList, oldElement, newElement);
        }

        public override void AddChild(LiteElement element)
        {
            if (element == null)
                return;
            LiteElementHelper.AddElement(this, ChildList, element);
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options)
        {
            LiteFakeStatement aClone = new LiteFakeStatement();
            aClone.CloneDataFrom(this, options);
            return aClone;
        }

        public override void ReadData(BinaryReader reader)
        {
            base.ReadData(reader);
            // ReadElements takes the field by reference, so it may assign the list directly; this
            // read follows the base data, matching the order in WriteData.
            ReadElements(ref _ChildList, reader, FirstSourceFile);
        }

        public override void WriteData(BinaryWriter writer)
        {
            base.WriteData(writer);
            LiteElement.Write(writer, _ChildList);
        }

        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.Statement;
            }
        }

        public override int ImageIndex
        {
            get
            {
                return 86;
            }
        }

        /// <summary>
        /// The shared empty collection lets callers such as GetBlockChildren iterate without a null
        /// check and without allocating a list for a childless node.
        /// </summary>
        public override IElementCollection CodeChildren
        {
            get
            {
                if (_ChildList == null)
                    return EmptyLiteElements.EmptyIElementCollection;
                return _ChildList;
            }
        }
    }
}
