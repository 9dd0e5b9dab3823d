/*
 * Wraps a manifest resource metadata row, found by token in the scope and linked back to this
 * object, and exposes the row's name for display and its hash value as file data.
 */
using System.Text;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info {
	internal class ManifestResourceInfo : AssemblyItem, IManifestResourceInfo {
		private MetaDataManifestResourceRow m_Row;

		public ManifestResourceInfo(MetaDataScope scope, uint token, AssemblyInfo assembly)
			: base(scope, token, assembly) {
			m_Row = (MetaDataManifestResourceRow)Scope.FindRowByToken(Token);
			m_Row.ParentInfo = this;
		}

		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(m_Row.Name);
		}

		public override string Name {
			get { return m_Row.Name; }
		}

		public byte[] FileData {
			get { return m_Row.HashValue; }
		}
	}
}
