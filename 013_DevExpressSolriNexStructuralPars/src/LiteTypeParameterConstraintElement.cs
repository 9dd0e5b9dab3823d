/*
 * Serves as the abstract base for type parameter constraint elements. It adds no data, and its
 * read and write overrides pass straight to the solid element base, so subclasses without fields
 * of their own share one serialized form.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
    [Serializable]
    internal abstract class LiteTypeParameterConstraintElement : LiteSolidElement, ITypeParameterConstraint {
        #region Constructors
        public LiteTypeParameterConstraintElement()
            : base() { }
        #endregion

        #region Read & Write
        public override void WriteData(BinaryWriter writer) {
            base.WriteData(writer);
        }
        public override void ReadData(BinaryReader reader) {
            base.ReadData(reader);
        }
        #endregion
    }
}
