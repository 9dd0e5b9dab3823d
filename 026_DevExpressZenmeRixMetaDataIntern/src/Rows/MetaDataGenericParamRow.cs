/*
 * Reads one GenericParam table row: its position number, flags, owner, name, and the tokens of its
 * constraints. The owner is a coded index that is turned into a full type or method token. The
 * constraint ids come from the table stream by this row's id and are turned into constraint
 * tokens. LoadData fills every value.
 */
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Interop;
using System.Collections.Generic;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataGenericParamRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataGenericParamRow"/> class.
        /// </summary>
        public MetaDataGenericParamRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }
        private void LoadGenericParamConstraints() {
            m_GenericParamConstraints = GetGenericParamConstraints();
        }
        /// <summary>
        /// A null list from the table stream becomes the shared empty array in RowHelper, so
        /// GenericParamConstraints is never null after loading.
        /// </summary>
        private uint[] GetGenericParamConstraints() {
            TableStream tables = Scope.MetaData.TableStream;
            List<uint> list = tables.GetGenericParamConstraints((uint)ID);
            uint[] arguments = RowHelper.GenericParamConstraintsConvert(list);
            return arguments;
        }
        internal override void LoadData() {
            GenericParamScheme info = this.GetRowData(TableType.GenericParam) as GenericParamScheme;
            // Number is the parameter's position in its owner's parameter list, stored as Index.
            m_Index = info.Number;
            m_Flags = info.Flags;
            uint owner = info.Owner;
            // The owner may be a type or a method, so the coded index is widened with
            // TypeOrMethodDefBits.
            m_Owner = MetaDataToken.TokenFromCodedToken(owner, MdToken.TypeOrMethodDefBits);
            uint nameIndex = info.NameIndex;
            m_Name = GetStringsHeapItem(nameIndex);
            LoadGenericParamConstraints();
        }
        public uint Flags { get { return m_Flags; } }
        public uint Index { get { return m_Index; } }
        public string Name { get { return m_Name; } }
        public uint Owner { get { return m_Owner; } }
        public uint[] GenericParamConstraints { get { return m_GenericParamConstraints; } }
        #region Fields
        private uint m_Flags;
        private uint m_Index;
        private string m_Name;
        private uint m_Owner;
        private uint[] m_GenericParamConstraints;
        #endregion
    }
}
