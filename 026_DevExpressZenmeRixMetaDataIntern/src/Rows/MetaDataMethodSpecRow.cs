/*
 * Reads one MethodSpec table row: it turns the method field into a full token and keeps the
 * instantiation blob as raw bytes. Both are set only by LoadData.
 */
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Interop;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataMethodSpecRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataMethodSpecRow"/> class.
        /// </summary>
        public MetaDataMethodSpecRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }
        internal override void LoadData() {
            MethodSpecScheme info = this.GetRowData(TableType.MethodSpec) as MethodSpecScheme;
            uint method = info.Method;
            m_Method = MetaDataToken.TokenFromCodedToken(method, 0x48);
            uint instantiationIndex = info.Instantiation;
            // The instantiation signature is kept unparsed; readers of Blob must decode it
            // themselves.
            m_Blob = GetBlobHeapItem(instantiationIndex);
        }
        public uint Method {
            get { return m_Method; }
        }
        public byte[] Blob {
            get { return m_Blob; }
        }
        #region Fields
        private uint m_Method;
        private byte[] m_Blob;
        #endregion
    }
}
