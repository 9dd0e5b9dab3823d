/*
 * Signature element for a single-dimensional, zero-based array. It parses the marker, custom
 * modifiers and element type, and builds names by appending [] to the element type's names.
 * Interfaces, members and subclass checks come from the scope's array type. When that array type
 * is unavailable, member and Interfaces queries fall back to the base element's defaults,
 * GetInterfaces gives an empty array, and IsSubclassOf gives false.
 */
using System;
using System.Text;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	internal class SZArrayTypeElement : TypeElement {
		private CustomModifierInfo[] m_Modifiers;
		private TypeElement m_Type;

		public SZArrayTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		protected override void Parse(SignatureParser parser) {
			parser.ReadValue(); // discard SZArray type;
			m_Modifiers = parser.ReadCustomMods(Owner);
			m_Type = parser.ReadType(Owner);
		}

		/// <summary>
		/// Modifiers are written only with IncludeCustomModifiers, each followed by a space, ahead
		/// of the base display text.
		/// </summary>
		protected override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			if ((options & DisplayTextOptions.IncludeCustomModifiers) == DisplayTextOptions.IncludeCustomModifiers) {
				foreach (CustomModifierInfo mod in m_Modifiers) {
					((IDisplayableItem)mod).BuildDisplayText(builder, options);
					builder.Append(' ');
				}
			}
			base.BuildDisplayText(builder, options);
		}

		#region ITypeInfo
		public CustomModifierInfo[] CustomModifiers {
			get { return m_Modifiers; }
		}
		public TypeElement Type {
			get { return m_Type; }
		}

		public override ITypeInfo[] GetInterfaces() {
			if (BaseType == null)
				return MemoryHelper.EmptyTypeArray;
			return BaseType.GetInterfaces();
		}
		public override Boolean IsSubclassOf(String typeName) {
			if (BaseType == null)
				return false;
			return BaseType.IsSubclassOf(typeName);
		}
		public override String Name {
			get { return m_Type.Name + "[]"; }
		}
		public override String Namespace {
			get { return m_Type.Namespace; }
		}
		public override String FullName {
			get {
				// An array whose element type has generic parameters has no full name: T[] gives
				// null, while Int32[] gives System.Int32[].
				if (!IsGenericDefinition && HasGenericParameters)
					return null;
				return m_Type.FullName + "[]";
			}
		}
		public override String FullyQualifiedName {
			get {
				if (!IsGenericDefinition && HasGenericParameters)
					return null;
				// Uses the element type's assembly, giving the array's full name, a comma, then
				// that assembly's full name.
				return FullName + ", " + Type.Assembly.FullName;
			}
		}
		/// <summary>
		/// Every array uses the scope's array type as its base, and the member and interface
		/// forwarding in this class relies on it.
		/// </summary>
		public override ITypeInfo BaseType {
			get { return Scope.ArrayType; }
		}
		public override ITypeInfo[] Interfaces {
			get {
				if (BaseType == null)
					return base.Interfaces;
				return BaseType.Interfaces;
			}
		}
		public override Visibility Visibility {
			get { return Visibility.Public; }
		}
		public override Boolean HasElementType {
			get { return true; }
		}
		public override ITypeInfo ElementType {
			get { return m_Type; }
		}
		public override Boolean IsArray {
			get { return true; }
		}
		public override Boolean IsClass {
			get { return true; }
		}
		public override IFieldInfo[] Fields {
			get {
				if (BaseType == null)
					return base.Fields;
				return BaseType.Fields;
			}
		}
		public override IMethodInfo[] Methods {
			get {
				if (BaseType == null)
					return base.Methods;
				return BaseType.Methods;
			}
		}
		public override IPropertyInfo[] Properties {
			get {
				if (BaseType == null)
					return base.Properties;
				return BaseType.Properties;
			}
		}
		public override IEventInfo[] Events {
			get {
				if (BaseType == null)
					return base.Events;
				return BaseType.Events;
			}
		}
		/// <summary>
		/// Generic parameters can come only from the element type.
		/// </summary>
		public override Boolean HasGenericParameters {
			get { return m_Type.HasGenericParameters; }
		}
		#endregion ITypeInfo
	}
}
