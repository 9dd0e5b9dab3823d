/*
 * Signature element for the built-in object type token. It consumes the single marker and resolves
 * to the scope's object type. Fixed short and full names keep naming and display working even when
 * that type cannot be resolved. Assembly falls back to the scope's core-library assembly when
 * RealType is null.
 */
using System;
using System.Text;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class ObjectTypeElement : TypeInfoProxyElement {
		public const string STR_SystemObject = "System.Object";
		const String STR_Object = "Object";

		public ObjectTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		#region Creation
		protected override ITypeInfo GetRealType() {
			return Scope.ObjectType;
		}

		protected override void Parse(SignatureParser parser) {
			parser.ReadValue();
		}
		#endregion Parser

		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// Both name forms are handed to the scope, which builds the text from them and the
			// options.
			Scope.BuildCoreTypeDisplayText(builder, options, STR_SystemObject, STR_Object);
		}

		#region ITypeInfo
		override public String Name {
			get { return STR_Object; }
		}
		override public String FullName {
			get { return STR_SystemObject; }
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
