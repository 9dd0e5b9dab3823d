/*
 * Models an array name modifier whose only children are a lazily created list of size initializer
 * expressions. The public accessor and the interface accessor share one backing collection, and
 * both create it on first read. Cloning, visiting, child enumeration and writing check the field
 * directly, so they never allocate an empty list. Serialization writes the collection after base
 * data, and reading fills it back using this element's first source file.
 */
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.Common;
using System.ComponentModel;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    class LiteArrayNameModifier : LiteSolidElement, IArrayNameModifier {
        /// <summary>
        /// Stays null until an accessor or AddSizeInitializer needs it, or until a clone copies a
        /// non-empty source list.
        /// </summary>
        LiteExpressionCollection _SizeInitializers;
        #region Constructors
        public LiteArrayNameModifier()
            : base() {}
        #endregion
        public LiteExpressionCollection SizeInitializers {
            get {
                if (_SizeInitializers == null)
                    _SizeInitializers = new LiteExpressionCollection();
                return _SizeInitializers;
            }
        }
        IExpressionCollection IArrayNameModifier.SizeInitializers {
            get {
                if (_SizeInitializers == null)
                    _SizeInitializers = new LiteExpressionCollection();
                return _SizeInitializers;
            }
        }
        /// <summary>
        /// Null elements are ignored; others are added through LiteElementHelper via
        /// SizeInitializers, which ensures the list exists first.
        /// </summary>
        public void AddSizeInitializer(LiteElement element) {
            if (element == null)
                return;
            LiteElementHelper.AddElement(this, SizeInitializers, element);
        }
        #region Clone
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options) {
            LiteArrayNameModifier result = new LiteArrayNameModifier();
            result.CloneDataFrom(this, options);
            return result;
        }
        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);
            if (!(source is LiteArrayNameModifier))
                return;
            LiteArrayNameModifier typed = (LiteArrayNameModifier)source;
            // An empty or missing source list is not copied, so the clone keeps its own field
            // null.
            if (typed._SizeInitializers != null && typed._SizeInitializers.Count > 0) {
                _SizeInitializers = typed._SizeInitializers.DeepClone() as LiteExpressionCollection;
                SetParent(_SizeInitializers);
            }
        }

        #endregion

        /// <summary>
        /// Reading SizeInitializers here creates the list if it is absent; an oldElement that is
        /// not found in it leaves everything unchanged.
        /// </summary>
        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
            if (LiteElementHelper.Contains(SizeInitializers, oldElement))
                LiteElementHelper.Replace(SizeInitializers, oldElement, newElement);
        }
        /// <summary>
        /// Visits nothing when no list was ever created.
        /// </summary>
        protected override void Accept(IElementVisitor visitor) {
            if (_SizeInitializers != null)
                LiteModelUtils.VisitNodeList(_SizeInitializers, visitor);
        }
        protected override IEnumerable<IElement> GetAllChildren(){
            if (_SizeInitializers != null)
                foreach(IElement e in _SizeInitializers)
                    yield return e;
        }
        public override void WriteData(BinaryWriter writer) {
            base.WriteData(writer);
            LiteElement.Write(writer, _SizeInitializers);
        }
        public override void ReadData(BinaryReader reader) {
            base.ReadData(reader);
            // ReadElements takes the field by reference so that it can assign the list it reads.
            ReadElements(ref _SizeInitializers, reader, FirstSourceFile);
        }
        public override LanguageElementType ElementType {
            get {
                return LanguageElementType.ArrayNameModifier;
            }
        }
        public override int ImageIndex {
            get {
                return (int)SolriNexIcons.iiParameters;
            }
        }
    }
}
