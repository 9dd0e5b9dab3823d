/*
 * Represents a type parameter that carries an activated type reference, keeping that reference
 * parented to this element through construction, cloning and binary round-trips. Every assignment
 * of the reference goes through SetActivatedType, so a non-null reference always gets this element
 * as its parent. Writing stores the reference's source file before the reference itself, and
 * reading consumes them in the same order, using the file it reads first to rebuild the reference.
 */
using System;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    class LiteActivatedTypeParameterElement : LiteTypeParameterElement {
        /// <summary>
        /// Null when no activated type is set; ActivatedType then returns null and WriteData writes
        /// a null file marker in place of a source file.
        /// </summary>
        LiteTypeReferenceExpression _ActivatedType;
        #region Constructors
        public LiteActivatedTypeParameterElement()
            : base() {}
        public LiteActivatedTypeParameterElement(string name, LiteTypeReferenceExpression type)
            : base(name) {
            SetActivatedType(type);
        }
        #endregion
        /// <summary>
        /// Copies base data first, then deep-clones the activated type only when the source is of
        /// this same class, so cloning from another kind of type parameter leaves this field
        /// untouched.
        /// </summary>
        protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
            if (source == null)
                return;
            base.CloneDataFrom(source, options);
            if (!(source is LiteActivatedTypeParameterElement))
                return;
            LiteActivatedTypeParameterElement typedSource = (LiteActivatedTypeParameterElement)source;
            if (typedSource._ActivatedType != null)
                SetActivatedType(typedSource._ActivatedType.Clone(options) as LiteTypeReferenceExpression);
        }
        /// <summary>
        /// Assigning null clears the field and leaves every parent link as it was.
        /// </summary>
        public void SetActivatedType(LiteTypeReferenceExpression type) {
            _ActivatedType = type;
            if(_ActivatedType != null)
                _ActivatedType.SetParent(this);
        }

        #region Clone
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options) {
            LiteActivatedTypeParameterElement result = new LiteActivatedTypeParameterElement();
            result.CloneDataFrom(this, options);
            return result;
        }

        #endregion

        #region Read & Write
        /// <summary>
        /// The file must be written before the element, because ReadData reads the file first and
        /// passes it to LiteElement.Read as the source for the reference.
        /// </summary>
        public override void WriteData(BinaryWriter writer) {
            base.WriteData(writer);
            if(_ActivatedType != null)
                WriteFile(writer, _ActivatedType.FirstSourceFile);
            else
                WriteFile(writer, null);
            LiteElement.Write(writer, _ActivatedType);
        }
        public override void ReadData(BinaryReader reader) {
            base.ReadData(reader);
            SourceFile source = ReadFile(reader) as SourceFile;
            SetActivatedType((LiteTypeReferenceExpression)LiteElement.Read(reader, source));
        }
        #endregion

        #region ITypeParameterElement Members
        public override ITypeReferenceExpression ActivatedType { 
            get { 
                return _ActivatedType; 
            }
        }
        #endregion
    }
}
