/*
 * Loads the Assembly table row: identity values from the row itself, a public key token computed
 * from the full public key, and token lists for the module's files, exported types, manifest
 * resources and assembly-level custom attributes. LoadData runs these loaders in a fixed order.
 * The file, exported type and manifest resource lists are not read from the row; they hold one
 * token for every row of their tables. All of them are filled only by LoadData.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using DevExpress.ZenmeRix.AssemblyParser;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataAssemblyRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataAssemblyRow"/> class.
        /// </summary>
        public MetaDataAssemblyRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }

        private void LoadProperties() {
            AssemblyScheme info = GetRowData(TableType.Assembly) as AssemblyScheme;
            m_HashAlgorithm = info.HashAlgId;
            ushort majorVer = info.MajorVersion;
            ushort minorVer = info.MinorVersion;
            ushort buildNumber = info.BuildNumber;
            ushort revision = info.RevisionNumber;
            m_Flags = info.Flags;
            uint publicKey = info.PublicKey;
            // A null blob, or a single zero byte, is replaced by an empty array below.
            // SetPublicKeyToken relies on m_PublicKey being non-null.
            m_PublicKey = this.GetBlobHeapItem(publicKey);
            if (m_PublicKey == null || (m_PublicKey.Length == 1 && m_PublicKey[0] == 0x0))
                m_PublicKey = new byte[] { };
            uint nameIndex = info.NameIndex;
            m_Name = GetStringsHeapItem(nameIndex);
            uint cultureIndex = info.CultureIndex;
            m_Culture = GetStringsHeapItem(cultureIndex);
            m_Version = new Version(majorVer, minorVer, buildNumber, revision);
            this.SetPublicKeyToken();
        }

        /// <summary>
        /// Lets System.Reflection.AssemblyName derive the short token from the full key. An empty
        /// key leaves the token unset, and it then becomes an empty array, so PublicKeyToken is
        /// never null.
        /// </summary>
        private void SetPublicKeyToken() {
            if (m_PublicKey.Length > 0) {
                AssemblyName name = new AssemblyName();
                name.SetPublicKey(m_PublicKey);
                m_PublicKeyToken = name.GetPublicKeyToken();
            }
            if (m_PublicKeyToken == null)
                m_PublicKeyToken = new byte[] { };
        }
        private void LoadExportedTypes() {
            m_ExportedTypes = GetAssemblyElements(TableType.ExportedType, MdToken.tkExportedType);
        }
        private void LoadFiles() {
            m_Files = GetAssemblyElements(TableType.File, MdToken.tkFile);
        }
        /// <summary>
        /// Counts the rows of the given table and returns a token for each one.
        /// </summary>
        private uint[] GetAssemblyElements(TableType type, uint mdt) {
            int count = GetTableCount(type);
            return GetAssemblyElements(count, mdt);
        }
        /// <summary>
        /// A table that is missing from the container counts as zero rows, which yields an empty
        /// array.
        /// </summary>
        private int GetTableCount(TableType type) {
            TableSchemeList list = _TableContainer.GetTable(type);
            if (list == null)
                return 0;
            return list.Count;
        }
        /// <summary>
        /// Row ids start at 1, so index i maps to rid i + 1. For example, a count of 3 gives tokens
        /// for rids 1, 2 and 3 of the given table kind.
        /// </summary>
        private uint[] GetAssemblyElements(int count, uint mdt) {
            uint[] temp = new uint[count];
            for (int i = 0; i < count; i++) {
                uint rid = (uint)i + 1;
                temp[i] = MetaDataToken.TokenFromRid(rid, mdt);
            }
            return temp;
        }
        private void LoadManifestResources() {
            m_ManifestResources = GetAssemblyElements(TableType.ManifestResource, MdToken.tkManifestResource);
        }

        /// <summary>
        /// Asks the table stream for the custom attributes of this assembly row, then converts the
        /// returned list in place to custom attribute tokens.
        /// </summary>
        private void LoadCustomAttributes() {
            TableStream tables = Scope.MetaData.TableStream;
            m_CustomAttributes = tables.GetAssemblyCustomAttributes((uint)ID);
            RowHelper.CustomAttributesRidsConvert(m_CustomAttributes);
        }
        /// <summary>
        /// Custom attributes are read first and the token lists last. Each step fills its own field
        /// and none of them reads another's result.
        /// </summary>
        internal override void LoadData() {
            LoadCustomAttributes();
            LoadProperties();
            LoadFiles();
            LoadExportedTypes();
            LoadManifestResources();
        }
        public string Name {
            get { return m_Name; }
        }
        public Version Version {
            get { return m_Version; }
        }
        public string Culture {
            get { return m_Culture; }
        }
        public byte[] PublicKeyToken {
            get { return m_PublicKeyToken; }
        }
        public uint HashAlgorithm {
            get { return m_HashAlgorithm; }
        }
        public byte[] PublicKey {
            get { return m_PublicKey; }
        }
        public uint Flags {
            get { return m_Flags; }
        }
        public uint[] Files {
            get { return m_Files; }
        }
        public uint[] ExportedTypes {
            get { return m_ExportedTypes; }
        }
        public uint[] ManifestResources {
            get { return m_ManifestResources; }
        }
        public IList<uint> CustomAttributes {
            get { return m_CustomAttributes; }
        }
        #region Fields
        private string m_Name;
        private Version m_Version;
        private string m_Culture;
        private byte[] m_PublicKeyToken;
        private uint m_HashAlgorithm;
        private byte[] m_PublicKey;
        private uint m_Flags;
        private uint[] m_Files;
        private uint[] m_ExportedTypes;
        private uint[] m_ManifestResources;
        private IList<uint> m_CustomAttributes;
        #endregion
    }
}
