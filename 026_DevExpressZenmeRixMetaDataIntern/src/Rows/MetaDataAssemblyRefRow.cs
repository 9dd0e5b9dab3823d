/*
 * Reads one AssemblyRef table row into plain values: a four-part Version, flags, name and culture
 * strings, and the public key or token and hash blobs. The row data is read only in LoadData, so
 * the properties stay at their defaults until it has run.
 */
using System;
using DevExpress.ZenmeRix.AssemblyParser;
namespace DevExpress.ZenmeRix.MetaData.Internal.Rows {
    internal class MetaDataAssemblyRefRow : MetaDataTableRow {

        /// <summary>
        /// Initializes a new instance of the <see cref="MetaDataAssemblyRefRow"/> class.
        /// </summary>
        public MetaDataAssemblyRefRow(MetaDataTable table, int id, MetaDataScope scope, TableContainer tableContainer)
            : base(table, id, scope, tableContainer) {
        }

        internal override void LoadData() {
            // The cast gives null if the row data is not an AssemblyRefScheme, and the next line
            // would then throw.
            AssemblyRefScheme info = GetRowData(TableType.AssemblyRef) as AssemblyRefScheme;
            ushort majorVer = info.MajorVersion;
            ushort minorVer = info.MinorVersion;
            ushort buildNumber = info.BuildNumber;
            ushort revision = info.RevisionNumber;
            m_Flags = info.Flags;
            uint publicKeyOrToken = info.PublicKeyOrToken;
            m_PublicKeyToken = GetBlobHeapItem(publicKeyOrToken);
            // A missing blob, or one holding only a single zero byte, becomes an empty array, so
            // PublicKeyToken is never null after loading.
            if (m_PublicKeyToken == null || (m_PublicKeyToken.Length == 1 && m_PublicKeyToken[0] == 0x0))
                m_PublicKeyToken = new byte[] { };
            uint nameIndex = info.NameIndex;
            m_Name = GetStringsHeapItem(nameIndex);
            uint cultureIndex = info.CultureIndex;
            m_Culture = GetStringsHeapItem(cultureIndex);
            uint hashValue = info.HashValue;
            m_HashValue = GetBlobHeapItem(hashValue);
            // Each of the four ushort parts goes into the matching Version part, for example 4, 0,
            // 0, 0 gives version 4.0.0.0.
            m_Version = new Version(majorVer, minorVer, buildNumber, revision);
        }
        public string Name { get { return m_Name; } }
        public Version Version { get { return m_Version; } }
        public string Culture { get { return m_Culture; } }
        public byte[] PublicKeyToken { get { return m_PublicKeyToken; } }
        public uint Flags { get { return m_Flags; } }
        public byte[] HashValue { get { return m_HashValue; } }
        #region Fields
        private string m_Name;
        private Version m_Version;
        private string m_Culture;
        private byte[] m_PublicKeyToken;
        private uint m_Flags;
        private byte[] m_HashValue;
        #endregion
    }
}
