/*
 * Extends the method definition row with its generic parameter tokens. All three load paths call
 * the base class first, and the generic parameters are added only when that load succeeds. If a
 * filtered load returns false, GenericArguments stays null.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Interop;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataMethodDefRow2 : MetaDataMethodDefRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataMethodDefRow2"/> class.
        /// </summary>
        public MetaDataMethodDefRow2(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }

        private void LoadGenericArguments() {
            m_GenericArguments = GetGenericArguments();
        }
        /// <summary>
        /// The table stream lists the generic parameter row ids owned by this method, and they are
        /// turned into GenericParam tokens. A null list becomes an empty array.
        /// </summary>
        private uint[] GetGenericArguments() {
            TableStream tables = Scope.MetaData.TableStream;
            List<uint> list = tables.MethodGenericArguments((uint)ID);
            uint[] arguments = RowHelper.GenericArgumentsConvert(list);
            return arguments;
        }
        /// <summary>
        /// Returns false without loading generic arguments when the base load rejects the method.
        /// </summary>
        public override bool LoadWithoutPrivateData() {
            if (!base.LoadWithoutPrivateData()) return false;
            LoadGenericArguments();
            return true;
        }
        public override bool LoadWithoutInternalData() {
            if (!base.LoadWithoutInternalData()) return false;
            LoadGenericArguments();
            return true;
        }
        /// <summary>
        /// A full load always adds the generic arguments after the base data.
        /// </summary>
        internal override void LoadData() {
            base.LoadData();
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
