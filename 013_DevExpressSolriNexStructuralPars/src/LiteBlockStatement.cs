/*
 * Holds a block statement as a tree node with a text range and a list of child elements. The child
 * list is created lazily, and only when a child is added; visiting, enumeration, replacement and
 * writing read the field directly and treat a null list as no children. WriteData writes the base
 * data, the range and then the children, and ReadData reads them back in that same order. Cloning
 * copies the range and deep-clones the children onto the copy.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;


namespace DevExpress.SolriNex.StructuralParser
{
    [Serializable()]
    class LiteBlockStatement : LiteStatement, IBlockStatement
    {
        private TextRange _Range;
        private IElementCollection _ChildrenList;
        /// <summary>
        /// Creates the list on first use, so only paths that add children go through this property;
        /// the others check the field for null and so avoid allocating an empty list.
        /// </summary>
        private IElementCollection ChildrenList
        {
            get
            {
                if (_ChildrenList == null)
                    _ChildrenList = new IElementCollection();
                return _ChildrenList;
            }
        }        
        public TextRange Range
        {
            get { return _Range; }
            set { _Range = value; }
        }
        public LiteBlockStatement() : base() { }
        /// <summary>
        /// The reads must follow WriteData's order of base data, range, children; any other order
        /// would misread the stream.
        /// </summary>
        public override void ReadData(BinaryReader reader)
        {
            base.ReadData(reader);
            _Range = ReadRange(reader);
            ReadElements(ref _ChildrenList, reader, FirstSourceFile);
        }

        public override void WriteData(BinaryWriter writer)
        {
            base.WriteData(writer);
            WriteRange(writer, _Range);
            LiteElement.Write(writer, _ChildrenList);
        }

        protected override void Accept(IElementVisitor visitor)
        {
            if (_ChildrenList != null)
                LiteModelUtils.VisitNodeList(_ChildrenList, visitor);
        }

        protected override IEnumerable<IElement> GetAllChildren()
        {
            if (_ChildrenList != null)
                foreach (LiteElement element in _ChildrenList)
                    yield return element;
        }

        public override void AddChild(LiteElement element)
        {
            if (element == null)
                return;
            LiteElementHelper.AddElement(this, ChildrenList, element);
        }

        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
        {
            // Replaces the old element only when it is found among the children; otherwise the
            // call has no effect.
            if (LiteElementHelper.Contains(_ChildrenList, oldElement))
                LiteElementHelper.Replace(_ChildrenList, oldElement, newElement);
        }

        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
        {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);
            // A source of another element type contributes only the data copied by the base class.
            if (!(source is LiteBlockStatement))
                return;
            LiteBlockStatement sourceNode = (LiteBlockStatement)source;
            _Range = sourceNode._Range.Clone();
            if (sourceNode._ChildrenList != null)
            {
                _ChildrenList = sourceNode._ChildrenList.DeepClone(options);
                // Attaches the cloned children to this node, not to the source they were copied
                // from.
                SetParent(_ChildrenList);
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options)
        {
            LiteBlockStatement aClone = new LiteBlockStatement();
            aClone.CloneDataFrom(this, options);
            return aClone;
        }

        public override LanguageElementType ElementType
        {
            get
            {
                return LanguageElementType.Block;
            }
        }

        public override int ImageIndex
        {
            get
            {
                return 7;
            }
        }
    }
}
