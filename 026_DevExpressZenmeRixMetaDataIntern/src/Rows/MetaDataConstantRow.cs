/*
 * Reads one Constant table row, turns its coded parent into a full token, and decodes the
 * constant's value blob. For field and parameter parents it hands the value to the scope, keyed by
 * the parent row id. Decoding runs inside LoadData, so the scope gets these values only while rows
 * are being loaded. Any failure while decoding is swallowed, and that constant is simply not
 * recorded.
 */
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Interop;
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataConstantRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataConstantRow"/> class.
        /// </summary>
        public MetaDataConstantRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }

        internal override void LoadData() {
            ConstantScheme info = this.GetRowData(TableType.Constant) as ConstantScheme;
            uint parent = info.Parent;
            // The stored parent is a coded index; HasConstantBits tells which tables it can point
            // to, and the result is a full token.
            _Parent = MetaDataToken.TokenFromCodedToken(parent, MdToken.HasConstantBits);
            m_Blob = this.GetBlobHeapItem(info.Value);
            ushort type = info.Type;
            AddConstElement(type);
        }

        /// <summary>
        /// Stops for an empty blob or for a parent that is not a field, property or parameter. Only
        /// field and parameter values are stored; a property parent is parsed but its value goes
        /// nowhere.
        /// </summary>
        private void AddConstElement(uint constType) {
            if (m_Blob == null || m_Blob.Length == 0)
                return;
            uint type = MetaDataToken.TypeFromToken(_Parent);
            switch (type) {
                case MdToken.tkFieldDef:
                case MdToken.tkProperty:
                case MdToken.tkParamDef: break;
                default: return;
            }
            try {
                MetaDataTableRow parentInfo = Scope.FindRowByToken(_Parent);
                if (parentInfo == null) return;
                // The parser reads the element type byte first and the value after it, so the type
                // byte goes in front of the blob. Convert.ToByte throws if constType is over 255,
                // and the catch below then drops the constant.
                List<byte> rawData = new List<byte>();
                rawData.Add(Convert.ToByte(constType));
                rawData.AddRange(m_Blob);
                SignatureParser sigParser = SignatureParser.New(rawData.ToArray());
                object result = sigParser.ReadConstantValue(this);
                SignatureParser.Release(sigParser);

                // Keyed by the parent's row id, not by the parent token.
                switch (type) {
                    case MdToken.tkFieldDef:
                        Scope.AddConstantFieldValue(parentInfo.ID, result);
                        break;
                    case MdToken.tkParamDef:
                        Scope.AddOptionalParameterValue(parentInfo.ID, result);
                        break;
                }
            } catch { }
        }
        public uint Parent {
            get { return _Parent; }
        }
        #region Fields
        private uint _Parent;
        private byte[] m_Blob;
        #endregion
    }
}
