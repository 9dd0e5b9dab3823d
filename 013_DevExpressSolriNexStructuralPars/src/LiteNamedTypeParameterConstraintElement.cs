/*
 * Represents a type parameter constraint that names a type, holding a single optional type
 * reference as its only child. SetTypeReference is the one place that stores the reference and
 * makes this element its parent, and the constructor, cloning, replacement and reading all go
 * through it. The reference is written after base data and read back using this element's first
 * source file.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    class LiteNamedTypeParameterConstraintElement : LiteTypeParameterConstraintElement, INamedTypeParameterConstraint {
        /// <summary>
        /// Null means no named type; visiting and child enumeration then yield nothing, and
        /// TypeReference returns null.
        /// </summary>
        LiteTypeReferenceExpression _TypeReference;
        #region Constructors
        public LiteNamedTypeParameterConstraintElement()
            : base() { }
        public LiteNamedTypeParameterConstraintElement(LiteTypeReferenceExpression typeReference)
            : base() {
            SetTypeReference(typeReference);
        }
        #endregion

        protected override void Accept(IElementVisitor visitor) {
            if (_TypeReference != null)
                visitor.Visit(_TypeReference);
        }
        protected override IEnumerable<IElement> GetAllChildren() {
            if (_TypeReference != null)
                yield return _TypeReference;
        }
        /// <summary>
        /// Only a source of this same class contributes a type reference, and that reference is
        /// cloned with the same options, so the copy does not share the child with the source.
        /// </summary>
        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);
            if (!(source is LiteNamedTypeParameterConstraintElement))
                return;
            LiteNamedTypeParameterConstraintElement typedSource = (LiteNamedTypeParameterConstraintElement)source;
            if (typedSource._TypeReference != null)
                SetTypeReference(typedSource._TypeReference.Clone(options) as LiteTypeReferenceExpression);
        }
        /// <summary>
        /// A null expression clears the reference without updating any parent.
        /// </summary>
        protected void SetTypeReference(LiteTypeReferenceExpression expression) {
            _TypeReference = expression;
            if (_TypeReference != null)
                _TypeReference.SetParent(this);
        }
        /// <summary>
        /// Compares by reference; if newElement is not a LiteTypeReferenceExpression, the cast
        /// yields null and the reference is cleared.
        /// </summary>
        public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
            if (_TypeReference == oldElement)
                SetTypeReference(newElement as LiteTypeReferenceExpression);
        }
        #region Clone
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options) {
            LiteNamedTypeParameterConstraintElement result = new LiteNamedTypeParameterConstraintElement();
            result.CloneDataFrom(this, options);
            return result;
        }

        #endregion

        #region Read & Write
        public override void WriteData(BinaryWriter writer) {
            base.WriteData(writer);
            LiteElement.Write(writer, _TypeReference);
        }
        /// <summary>
        /// The cast throws if the stored element is not a type reference; if Read returns null, the
        /// field is cleared.
        /// </summary>
        public override void ReadData(BinaryReader reader) {
            base.ReadData(reader);
            SetTypeReference((LiteTypeReferenceExpression)LiteElement.Read(reader,FirstSourceFile));
        }
        #endregion

        public override LanguageElementType ElementType {
            get {
                return LanguageElementType.NamedTypeParameterConstraint;
            }
        }
        public override int ImageIndex {
            get {
                return (int)SolriNexIcons.iiParameters;
            }
        }
        public ITypeReferenceExpression TypeReference {
            get {
                return _TypeReference;
            }
        }
    }
}
