/*
 * Signature element for the void token. It consumes the single marker and resolves to the scope's
 * void type. Fixed short and full names keep naming and display working without resolution.
 * Assembly falls back to the scope's core-library assembly when RealType is null.
 */
using System;
using System.Text;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class VoidElement : TypeInfoProxyElement {
		public const string STR_SystemVoid = "System.Void";
		const String STR_Void = "Void";

		public VoidElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		#region Creation
		protected override ITypeInfo GetRealType() {
			return Scope.VoidType;
		}

		protected override void Parse(SignatureParser parser) {
			parser.ReadValue();
		}
		#endregion Parser

		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// Both name forms are handed to the scope, which builds the text from them and the
			// options.
			Scope.BuildCoreTypeDisplayText(builder, options, STR_SystemVoid, STR_Void);
		}

		#region ITypeInfo
		override public String Name {
			get { return STR_Void; }
		}
		override public String FullName {
			get { return STR_SystemVoid; }
		}
		override public IAssemblyInfo Assembly {
			get {
				if (RealType == null)
					return Scope.MscorlibAssembly;
				return RealType.Assembly;
			}
		}
		#endregion ITypeInfo
	}
}
