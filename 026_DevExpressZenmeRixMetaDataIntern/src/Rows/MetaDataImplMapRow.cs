/*
 * Reads one ImplMap table row. It keeps the import scope, forwarded member and mapping flags as
 * raw stored values, and reads the import name from the strings heap. The values are set only by
 * LoadData.
 */
using DevExpress.ZenmeRix.AssemblyParser;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataImplMapRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataImplMapRow"/> class.
        /// </summary>
        public MetaDataImplMapRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }

        internal override void LoadData() {
            ImplMapScheme info = this.GetRowData(TableType.ImplMap) as ImplMapScheme;
            // ImportScope and MemberForwarded are kept as stored in the row; they are not turned
            // into tokens.
            m_ImportScope = info.ImportScope;
            m_MemberForwarded = info.MemberForwarded;
            m_MappingFlags = info.MappingFlags;
            m_ImportName = GetStringsHeapItem(info.ImportNameIndex);
        }
        #region Props
        public uint ImportScope {
            get { return m_ImportScope; }
        }
        public uint MemberForwarded {
            get { return m_MemberForwarded; }
        }
        public uint MappingFlags {
            get { return m_MappingFlags; }
        }
        public string ImportName {
            get { return m_ImportName; }
        }
        #endregion
        #region Fields
        private uint m_ImportScope;
        private uint m_MemberForwarded;
        private uint m_MappingFlags;
        private string m_ImportName;
        #endregion
    }
}
