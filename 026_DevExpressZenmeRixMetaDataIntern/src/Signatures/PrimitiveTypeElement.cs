/*
 * Signature element for primitive types such as Int32 or Double. The element type code read from
 * the signature selects both the resolved type, through the scope, and the fixed short and full
 * names used for naming and display. It can also be built directly from a code without parsing.
 * Assembly falls back to the core library when the scope cannot resolve the type.
 */
using System;
using System.Text;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	internal class PrimitiveTypeElement : TypeInfoProxyElement {
		private UInt32 m_ElementType;

		public PrimitiveTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		public PrimitiveTypeElement(UInt32 elementType)
			: base() {
			m_ElementType = elementType;
		}

		protected override ITypeInfo GetRealType() {
			return Scope.GetPrimitiveType(m_ElementType);
		}

		protected override void Parse(SignatureParser parser) {
			// The marker itself is the type code, so it is stored rather than discarded.
			m_ElementType = parser.ReadValue();
		}

		public static String GetPrimitiveTypeFullName(UInt32 elementType) {
			return GetPrimitiveTypeName(elementType, true);
		}

		/// <summary>
		/// Maps each supported code to its name, with or without the System prefix. Any other code,
		/// for example the string code, yields null, so Name and FullName are null in that case.
		/// </summary>
		private static String GetPrimitiveTypeName(UInt32 elementType, Boolean fullName) {
			switch (elementType) {
				case SignatureToken.ELEMENT_TYPE_BOOLEAN:
					return fullName ? "System.Boolean" : "Boolean";
				case SignatureToken.ELEMENT_TYPE_CHAR:
					return fullName ? "System.Char" : "Char";
				case SignatureToken.ELEMENT_TYPE_I1:
					return fullName ? "System.SByte" : "SByte";
				case SignatureToken.ELEMENT_TYPE_U1:
					return fullName ? "System.Byte" : "Byte";
				case SignatureToken.ELEMENT_TYPE_I2:
					return fullName ? "System.Int16" : "Int16";
				case SignatureToken.ELEMENT_TYPE_U2:
					return fullName ? "System.UInt16" : "UInt16";
				case SignatureToken.ELEMENT_TYPE_I4:
					return fullName ? "System.Int32" : "Int32";
				case SignatureToken.ELEMENT_TYPE_U4:
					return fullName ? "System.UInt32" : "UInt32";
				case SignatureToken.ELEMENT_TYPE_I8:
					return fullName ? "System.Int64" : "Int64";
				case SignatureToken.ELEMENT_TYPE_U8:
					return fullName ? "System.UInt64" : "UInt64";
				case SignatureToken.ELEMENT_TYPE_R4:
					return fullName ? "System.Single" : "Single";
				case SignatureToken.ELEMENT_TYPE_R8:
					return fullName ? "System.Double" : "Double";
				case SignatureToken.ELEMENT_TYPE_I:
					return fullName ? "System.IntPtr" : "IntPtr";
				case SignatureToken.ELEMENT_TYPE_U:
					return fullName ? "System.UIntPtr" : "UIntPtr";
			}
			return null;
		}
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// Passes the full and short names so the scope can build the text according to the
			// options.
			Scope.BuildCoreTypeDisplayText(builder, options, GetPrimitiveTypeFullName(m_ElementType), GetPrimitiveTypeName(m_ElementType, false));
		}

		#region ITypeInfo
		override public string Name {
			get { return GetPrimitiveTypeName(m_ElementType, false); }
		}
		override public String FullName {
			get { return GetPrimitiveTypeFullName(m_ElementType); }
		}
		public UInt32 PrimitiveElementType {
			get { return m_ElementType; }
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
