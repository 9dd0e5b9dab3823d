/*
 * Defines a procedure prototype, which is a procedure element reported with the ProcedurePrototype
 * element type. Alongside it is a string table that maps each distinct string to a sequential
 * integer index and back again.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	internal class LiteMetaDataProcedurePrototype : LiteMetaDataProcedureElement, IMethodPrototypeElement {

		public LiteMetaDataProcedurePrototype() { }
		public LiteMetaDataProcedurePrototype(string name)
			: base(name) { }
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteMetaDataProcedurePrototype clone = new LiteMetaDataProcedurePrototype();
			clone.CloneDataFrom(this, options);
			return clone;
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
		}
		public override LanguageElementType ElementType {
			get { return LanguageElementType.ProcedurePrototype; }
		}
	}
	#region String Tables
	internal class LiteMetaDataStringTable {
		private Dictionary<string, int> _StringToIndex;
		private List<string> _IndexToString;
		public LiteMetaDataStringTable() {
			_StringToIndex = new Dictionary<string, int>();
			_IndexToString = new List<string>();
		}
		/// <summary>
		/// Appends the string and records its index, so the first string gets 0 and the next gets
		/// 1; because Dictionary.Add throws ArgumentException on a duplicate key, an already
		/// registered string cannot be registered again.
		/// </summary>
		public int RegisterString(string value) {
			int result = _IndexToString.Count;
			_IndexToString.Add(value);
			_StringToIndex.Add(value, result);
			return result;
		}
		/// <summary>
		/// Returns the existing index or registers the string: on an empty table IndexOf("a") gives
		/// 0, IndexOf("b") gives 1, and IndexOf("a") again gives 0.
		/// </summary>
		public int IndexOf(string value) {
			int result;
			if (_StringToIndex.TryGetValue(value, out result))
				return result;
			return RegisterString(value);
		}
		public string GetString(int index) {
			return _IndexToString[index];
		}
		public int Count {
			get { return _IndexToString.Count; }
		}
	}
	#endregion
}
