/*
 * Reads one ClassLayout table row and keeps its packing size, class size and parent exactly as
 * stored, with no conversion to tokens. Values are set only when LoadData runs.
 */
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Interop;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataClassLayoutRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataClassLayoutRow"/> class.
        /// </summary>
        public MetaDataClassLayoutRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }

        internal override void LoadData() {
            // The cast gives null if the row data has another scheme type, and the next line would
            // then throw.
            ClassLayoutScheme info = this.GetRowData(TableType.ClassLayout) as ClassLayoutScheme;
            m_PackingSize = info.PackingSize;
            m_ClassSize = info.ClassSize;
            m_Parent = info.Parent;
        }

        #region Props
        public uint PackingSize {
            get { return m_PackingSize; }
        }
        public uint ClassSize {
            get { return m_ClassSize; }
        }
        public uint Parent {
            get { return m_Parent; }
        }
        #endregion
        #region Fields
        private uint m_PackingSize;
        private uint m_ClassSize;
        private uint m_Parent;
        #endregion
    }
}
