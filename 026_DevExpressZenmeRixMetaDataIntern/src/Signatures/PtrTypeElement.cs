/*
 * Unmanaged pointer type element: parsing and naming come from TypeWithMods, and this class
 * supplies only the '*' suffix and reports itself as a pointer.
 */
using System;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class PtrTypeElement : TypeWithMods {
		public PtrTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		#region ITypeInfo
		protected override char TypeChar {
			get { return '*'; }
		}
		public override Boolean IsPointer {
			get { return true; }
		}
		#endregion ITypeInfo
	}
}
