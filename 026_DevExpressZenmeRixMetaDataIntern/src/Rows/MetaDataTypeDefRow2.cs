/*
 * TypeDef row for a type that can have generic parameters. It overrides the LoadAdditionalData
 * hook to turn the type's GenericParam row ids into tokens. The hook runs inside LoadCore, so any
 * of the three base loaders that goes ahead fills GenericArguments. A filtered load that rejects
 * the type leaves it null.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataTypeDefRow2 : MetaDataTypeDefRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataTypeDefRow2"/> class.
        /// </summary>
        public MetaDataTypeDefRow2(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }
        private void LoadGenericArguments() {
            m_GenericArguments = GetGenericArguments();
        }
        /// <summary>
        /// The table stream lists the GenericParam row ids owned by this type. A null list becomes
        /// the shared empty array.
        /// </summary>
        private uint[] GetGenericArguments() {
            TableStream tables = Scope.MetaData.TableStream;
            List<uint> list = tables.TypeGenericArguments((uint)ID);
            uint[] arguments = RowHelper.GenericArgumentsConvert(list);
            return arguments;
        }
        protected override void LoadAdditionalData() {
            LoadGenericArguments();
        }

        public override uint[] GenericArguments {
            get { return m_GenericArguments; }
        }
        #region Fields
        private uint[] m_GenericArguments;
        #endregion
    }
}
