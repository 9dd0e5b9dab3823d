/*
 * Marks a method element as a procedure and reuses the method element's data unchanged: both
 * serialization overrides only call the base, and Clone creates an instance of this class so the
 * copy keeps its runtime type.
 */
using System;
using System.ComponentModel;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	internal class LiteMetaDataProcedureElement : LiteMetaDataMethodElement {
		public LiteMetaDataProcedureElement() { }
		public LiteMetaDataProcedureElement(string name)
			: base(name) { }
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteMetaDataProcedureElement clone = new LiteMetaDataProcedureElement();
			clone.CloneDataFrom(this, options);
			return clone;
		}
	}
}
