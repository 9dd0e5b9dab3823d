/*
 * Marks a new() constraint on a type parameter that has no state beyond its base. It has no
 * children, ignores visitors and replacements, and clones by copying base data into a fresh
 * instance. Serialization forwards to the base unchanged, so the written form is exactly the base
 * form.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    class LiteNewTypeParameterConstraintElement : LiteTypeParameterConstraintElement, INewTypeParameterConstraint {
        #region Constructors
        public LiteNewTypeParameterConstraintElement()
            : base() { }
        #endregion
        /// <summary>
        /// Empty because there are no child elements to visit.
        /// </summary>
        protected override void Accept(IElementVisitor visitor) {
        }
        protected override IEnumerable<IElement> GetAllChildren() {
            yield break;
        }
        /// <summary>
        /// A null source is skipped before the base copy runs.
        /// </summary>
        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
            if (source == null) return;
            base.CloneDataFrom(source, options);
        }
        /// <summary>
        /// Nothing can be replaced, since the element owns no children.
        /// </summary>
        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
        }
        #region Clone
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options) {
            LiteNewTypeParameterConstraintElement result = new LiteNewTypeParameterConstraintElement();
            result.CloneDataFrom(this, options);
            return result;
        }

        #endregion

        #region Read & Write
        public override void WriteData(BinaryWriter writer) {
            base.WriteData(writer);
        }
        public override void ReadData(BinaryReader reader) {
            base.ReadData(reader);
        }
        #endregion

        public override LanguageElementType ElementType {
            get {
                return LanguageElementType.NewTypeParameterConstraint;
            }
        }
        public override int ImageIndex {
            get {
                return (int)SolriNexIcons.iiParameters;
            }
        }
    }
}
