/*
 * Element for a value type given by a metadata token: Parse skips the marker and reads the token,
 * and GetRealType resolves the token in the scope's module.
 */
using System;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class ValueTypeElement : TypeInfoProxyElement {
		private UInt32 m_Token;

		public ValueTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		protected override ITypeInfo GetRealType() {
			return Scope.Module.GetType(m_Token);
		}

		protected override void Parse(SignatureParser parser) {
			parser.ReadValue();
			m_Token = parser.ReadToken();
		}

		public UInt32 Token {
			get { return m_Token; }
		}
	}
}
