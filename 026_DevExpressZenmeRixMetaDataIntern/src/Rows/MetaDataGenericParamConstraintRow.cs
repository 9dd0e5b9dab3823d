/*
 * Reads one GenericParamConstraint table row and turns its constraint, a coded index, into a full
 * type token. The value exists only after LoadData has run.
 */
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Interop;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataGenericParamConstraintRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataGenericParamConstraintRow"/> class.
        /// </summary>
        public MetaDataGenericParamConstraintRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }
        internal override void LoadData() {
            GenericParamConstraintScheme info = this.GetRowData(TableType.GenericParamConstraint) as GenericParamConstraintScheme;
            uint temp = info.Constraint;
            // TypeDefOrRefOrSpecBits lets the coded value point into the TypeDef, TypeRef or
            // TypeSpec table.
            m_Constraint = MetaDataToken.TokenFromCodedToken(temp, MdToken.TypeDefOrRefOrSpecBits);
        }
        public uint Constraint { get { return m_Constraint; } }
        #region Fields
        private uint m_Constraint;
        #endregion
    }
}
