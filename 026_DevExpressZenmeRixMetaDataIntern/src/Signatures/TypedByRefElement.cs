/*
 * Element for the typed-reference token, usable both as a type and as a local variable that is
 * never pinned. The type is looked up by name in mscorlib on first use and then cached in a static
 * field shared by every instance, until Clear resets it.
 */
using System;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class TypedByRefElement : TypeInfoProxyElement, ILocalVariable {
		private static Info.TypeInfo _RealType;
		public TypedByRefElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		protected override ITypeInfo GetRealType() {
			if (_RealType == null)
				_RealType = Scope.SearchForType("System.TypedReference", "mscorlib");
			return _RealType;
		}

		protected override void Parse(SignatureParser parser) {
			parser.ReadValue();
		}

		Boolean ILocalVariable.Pinned {
			get { return false; }
		}

		ITypeInfo ILocalVariable.Type {
			get { return GetRealType(); }
		}

		public static void Clear() {
			_RealType = null;
		}
	}
}
