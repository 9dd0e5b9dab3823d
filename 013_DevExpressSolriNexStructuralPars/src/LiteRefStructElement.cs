/*
 * Represents a ref struct declaration as a struct element that adds no fields and differs from its
 * base only in the element type it reports. Cloning builds a new instance of this class and copies
 * base data into it, and reading and writing forward to the struct base unchanged.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    class LiteRefStructElement : LiteStructElement, IRefStructElement {
        #region Constructors

        public LiteRefStructElement()
            : base() {}
        public LiteRefStructElement(string name)
            : base(name) {}
        #endregion

        #region Clone
        /// <summary>
        /// Creating the instance here keeps the copy's runtime type as this class, since
        /// CloneDataFrom only fills an existing object.
        /// </summary>
        public override LiteElement Clone(ElementCloneOptions options) {
            LiteRefStructElement result = new LiteRefStructElement();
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

        #region ElementType

        public override LanguageElementType ElementType {
            get {
                return LanguageElementType.RefStruct;
            }
        }
        #endregion
    }
}
