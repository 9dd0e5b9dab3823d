/*
 * Represents a struct type declaration that adds no state to its base type element. Cloning
 * creates a new struct and copies base data into it, serialization passes straight to the base,
 * and the element reports the struct element type and the structure icon.
 */
using System;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    class LiteStructElement : LiteTypeElement, IStructElement {
        #region Constructors
        public LiteStructElement()
            : base() {}
        public LiteStructElement(string name)
            : base(name) {}
        #endregion

        #region Clone
        /// <summary>
        /// Creating the instance here keeps the clone's runtime type a struct, since CloneDataFrom
        /// only fills an existing object.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public override LiteElement Clone(ElementCloneOptions options) {
            LiteStructElement result = new LiteStructElement();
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
                return LanguageElementType.Struct;
            }
        }
        #endregion

        /// <summary>
        /// The ref and value struct subclasses do not override this property, so they share the
        /// structure icon.
        /// </summary>
        public override int ImageIndex {
            get {
                return (int)SolriNexIcons.iiStructure;
            }
        }
    }
}
