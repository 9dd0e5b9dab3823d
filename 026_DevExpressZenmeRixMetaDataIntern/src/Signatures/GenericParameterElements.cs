/*
 * Provides signature elements for references to method-level and type-level generic parameters,
 * plus a fallback type object used when such a reference cannot be bound. Each element parses only
 * a marker and an index, then resolves in GetRealType. The method form looks the index up among
 * the owning method's generic arguments; the type form asks the owning type's generic resolver.
 * When neither lookup succeeds, a DefaultGenericParamInfo is returned. It carries the scope and
 * index, names itself !n, and answers every member query with null, false or an empty result.
 */
using System;
using System.Text;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.ZenmeRix.MetaData.Internal.Signatures {
	using Info = DevExpress.ZenmeRix.MetaData.Internal.Info;

	/// <summary>
	/// Element for a method-level generic parameter. A method owner set through SetMethodOwner
	/// replaces Owner as the starting point of the lookup.
	/// </summary>
	internal class GenericMVarTypeElement : TypeInfoProxyElement {
		private UInt32 m_Index;
		private IMethodInfo m_MethodOwner;

		public GenericMVarTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		/// <summary>
		/// Looks for the method that declares the parameter. A method spec yields its underlying
		/// method, and a method is used directly; a type spec owner yields its method owner if it
		/// has one; otherwise the result is null. The first two checks use the explicit method
		/// owner when one was set, while the type-spec check always uses Owner.
		/// </summary>
		private IMethodInfo GetParentMethodInfo() {
			IMetaDataScopeItem owner = (m_MethodOwner == null) ? Owner : m_MethodOwner as IMetaDataScopeItem;
			Info.MethodSpecInfo methodSpecInfo = owner as Info.MethodSpecInfo;
			if (methodSpecInfo != null)
				return methodSpecInfo.MethodOwner;
			IMethodInfo methodinfo = owner as IMethodInfo;
			if (methodinfo != null)
				return methodinfo;
			Info.TypeSpecInfo typeSpecInfo = Owner as Info.TypeSpecInfo;
			if (typeSpecInfo != null && typeSpecInfo.MethodOwner != null)
				return typeSpecInfo.MethodOwner;

			return null;
		}

		/// <summary>
		/// Falls back to a fresh DefaultGenericParamInfo when no method is found, it is not
		/// generic, it has no generic parameters, or the index is out of range. For example, index
		/// 2 on a method with two generic arguments takes this fallback.
		/// </summary>
		protected override ITypeInfo GetRealType() {
			IMethodInfo methodInfo = GetParentMethodInfo();
			if (methodInfo == null || !methodInfo.IsGeneric || !methodInfo.HasGenericParameters || m_Index >= methodInfo.GenericArguments.Length)
				return new DefaultGenericParamInfo(Scope, Index);
			return methodInfo.GenericArguments[m_Index];
		}

		protected override void Parse(SignatureParser parser) {
			parser.ReadValue(); // discard TYPEVAR
			// The index is read as an unsigned value, and Index casts it to Int32.
			m_Index = parser.ReadValue();
		}

		/// <summary>
		/// Takes precedence over Owner for the method-spec and method checks in
		/// GetParentMethodInfo.
		/// </summary>
		public void SetMethodOwner(IMethodInfo method) {
			m_MethodOwner = method;
		}

		public Int32 Index {
			get { return (Int32)m_Index; }
		}
		public override Int32 GenericParameterIndex {
			get { return Index; }
		}
		public IMethodInfo MethodOwner {
			get { return m_MethodOwner; }
		}
	}

	/// <summary>
	/// Type object returned for a generic parameter that could not be bound. It has no members,
	/// base type or interfaces, its names other than Name are empty, its visibility is
	/// NotReferenceable, and Resolve returns the object itself.
	/// </summary>
	internal class DefaultGenericParamInfo : IDisplayableItem, IMetaDataScopeItem, ITypeInfo, IMetaDataInfo, IAssemblyItem, IModuleItem, IGenericsSupporter, IAttributeSupporter {
		private MetaDataScope m_Scope;
		private Int32 m_Index;

		public DefaultGenericParamInfo(MetaDataScope scope, Int32 index) {
			// A scope is required because Assembly, Module and Scope all read from it.
			if (scope == null) throw new ArgumentNullException("scope");
			m_Scope = scope;
			m_Index = index;
		}

		#region IDisplayableItem Members
		/// <summary>
		/// Display text is only the !n name; the options are ignored.
		/// </summary>
		public void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(Name);
		}

		public String GetDisplayText() {
			return GetDisplayText(DisplayTextOptions.None);
		}

		/// <summary>
		/// Uses a pooled builder, which is released even if building throws.
		/// </summary>
		public String GetDisplayText(DisplayTextOptions options) {
			StringBuilder builder = MemoryHelper.RequestStringBuilder();
			try {
				BuildDisplayText(builder, options);
				return builder.ToString();
			}
			finally {
				MemoryHelper.ReleaseStringBuilder(builder);
			}
		}
		#endregion IDisplayableItem Members

		#region IMetaDataScopeItem Members
		public IAssemblyInfo Assembly {
			get { return m_Scope.Assembly; }
		}

		public IModuleInfo Module {
			get { return m_Scope.Module; }
		}

		public IMetaDataScope Scope {
			get { return m_Scope; }
		}
		#endregion IMetaDataScopeItem Members

		/// <summary>
		/// The index prefixed with '!', for example index 3 gives !3. FullName, Namespace,
		/// FullyQualifiedName and NestedName are all empty.
		/// </summary>
		public String Name {
			get { return '!' + m_Index.ToString(); }
		}

		#region IAttributeSupporter Members
		public ICustomAttributeInfo[] GetCustomAttributes(Boolean inherited) {
			return MemoryHelper.EmptyCustomAttributeArray;
		}

		public Boolean IsDefined(String attribute, Boolean inherited) {
			return false;
		}
		#endregion IAttributeSupporter Members

		#region IGenericsSupporter Members
		public ITypeInfo GenericDefinition {
			get { return null; }
		}

		public Boolean IsGeneric {
			get { return false; }
		}

		public Boolean IsGenericDefinition {
			get { return false; }
		}

		public Boolean HasGenericParameters {
			get { return false; }
		}

		public ITypeInfo[] GenericArguments {
			get { return MemoryHelper.EmptyTypeArray; }
		}
		#endregion IGenericsSupporter Members

		#region IMemberScope Members
		/// <summary>
		/// Every member search finds nothing: single lookups return null, and list lookups return
		/// the shared empty arrays.
		/// </summary>
		public IEventInfo FindEvent(EventPredicate predicate) {
			return null;
		}

		public IEventInfo[] FindAllEvents(EventPredicate predicate) {
			return MemoryHelper.EmptyEventArray;
		}

		public IEventInfo FindLastEvent(EventPredicate predicate) {
			return null;
		}

		public IFieldInfo FindField(FieldPredicate predicate) {
			return null;
		}

		public IFieldInfo[] FindAllFields(FieldPredicate predicate) {
			return MemoryHelper.EmptyFieldArray;
		}

		public IFieldInfo FindLastField(FieldPredicate predicate) {
			return null;
		}

		public IMethodInfo FindMethod(MethodPredicate predicate) {
			return null;
		}

		public IMethodInfo[] FindAllMethods(MethodPredicate predicate) {
			return MemoryHelper.EmptyMethodArray;
		}

		public IMethodInfo FindLastMethod(MethodPredicate predicate) {
			return null;
		}

		public IPropertyInfo FindProperty(PropertyPredicate predicate) {
			return null;
		}

		public IPropertyInfo[] FindAllProperties(PropertyPredicate predicate) {
			return MemoryHelper.EmptyPropertyArray;
		}

		public IPropertyInfo FindLastProperty(PropertyPredicate predicate) {
			return null;
		}
		#endregion IMemberScope Members

		#region ITypeInfo Members
		public ITypeInfo[] GetInterfaces() {
			return MemoryHelper.EmptyTypeArray;
		}
		public Boolean IsSubclassOf(String typeName) {
			return false;
		}
		/// <summary>
		/// Nothing further to resolve, so the same object is returned.
		/// </summary>
		public ITypeInfo Resolve() {
			return this;
		}
		#endregion ITypeInfo Members

		#region ITypeReferenceInfo Members
		public CustomAttributeArgument[] GetStructLayoutArguments() {
			return null;
		}

		public Boolean HasStructLayoutAttribute {
			get { return false; }
		}

		public String Namespace {
			get { return String.Empty; }
		}

		public String FullName {
			get { return String.Empty; }
		}

		public String FullyQualifiedName {
			get { return String.Empty; }
		}

		public ITypeInfo BaseType {
			get { return null; }
		}

		public ITypeInfo[] Interfaces {
			get { return MemoryHelper.EmptyTypeArray; }
		}

		public Boolean IsNested {
			get { return false; }
		}

		public ITypeInfo ParentType {
			get { return null; }
		}

		public String NestedName {
			get { return String.Empty; }
		}

		public Visibility Visibility {
			get { return Visibility.NotReferenceable; }
		}

		public Boolean IsArray {
			get { return false; }
		}

		public Boolean IsByRef {
			get { return false; }
		}

		public Boolean IsPointer {
			get { return false; }
		}

		public Boolean HasElementType {
			get { return false; }
		}

		public ITypeInfo ElementType {
			get { return null; }
		}

		public Boolean IsClass {
			get { return false; }
		}

		public Boolean IsDelegate {
			get { return false; }
		}

		public Boolean IsEnum {
			get { return false; }
		}

		public Boolean IsInterface {
			get { return false; }
		}

		public Boolean IsValueType {
			get { return false; }
		}

		public Boolean IsVBModule {
			get { return false; }
		}

		public Boolean IsAbstract {
			get { return false; }
		}

		public Boolean IsSealed {
			get { return false; }
		}

		public Boolean IsSerializable {
			get { return false; }
		}

		public Boolean IsImport {
			get { return false; }
		}

		public IFieldInfo[] Fields {
			get { return MemoryHelper.EmptyFieldArray; }
		}

		public IMethodInfo[] Methods {
			get { return MemoryHelper.EmptyMethodArray; }
		}

		public IPropertyInfo[] Properties {
			get { return MemoryHelper.EmptyPropertyArray; }
		}

		public IEventInfo[] Events {
			get { return MemoryHelper.EmptyEventArray; }
		}

		public Boolean IsGenericParameter {
			get { return false; }
		}

		/// <summary>
		/// Keeps the index the object was created with, so callers can still tell which parameter
		/// it represents.
		/// </summary>
		public Int32 GenericParameterIndex {
			get { return m_Index; }
		}

		public Boolean DeclaresExtensionMethods {
			get { return false; }
		}

		public bool IsUnresolved {
			get { return false; }
		}
		#endregion ITypeReferenceInfo Members
	}

	/// <summary>
	/// Element for a type-level generic parameter, resolved against the type that owns the
	/// signature.
	/// </summary>
	internal class GenericVarTypeElement : TypeInfoProxyElement {
		private UInt32 m_Index;

		public GenericVarTypeElement(IMetaDataScopeItem owner, SignatureParser parser)
			: base(owner, parser) {
		}

		/// <summary>
		/// Finds the type whose parameters the index refers to. A type spec or method spec owner
		/// yields its own owner, a type owner is used directly, and a member owner yields its
		/// declaring type; anything else gives null.
		/// </summary>
		private ITypeInfo GetOwnerType() {
			Info.TypeSpecInfo typeSpecOwner = Owner as Info.TypeSpecInfo;
			if (typeSpecOwner != null)
				return typeSpecOwner.Owner;
			Info.MethodSpecInfo methodSpecOwner = Owner as Info.MethodSpecInfo;
			if (methodSpecOwner != null)
				return methodSpecOwner.Owner;
			ITypeInfo ownerType = Owner as ITypeInfo;
			if (ownerType != null)
				return ownerType;
			IMemberInfo ownerMember = Owner as IMemberInfo;
			if (ownerMember != null)
				return ownerMember.ParentType;
			return null;
		}

		/// <summary>
		/// Delegates to the owner type when it implements IGenericResolver; otherwise returns a
		/// DefaultGenericParamInfo for the index.
		/// </summary>
		protected override ITypeInfo GetRealType() {
			ITypeInfo ownerType = GetOwnerType();
			IGenericResolver resolver = ownerType as IGenericResolver;
			if (resolver == null)
				return new DefaultGenericParamInfo(Scope, Index);
			else return resolver.GetGenericParameter(Index);
		}

		protected override void Parse(SignatureParser parser) {
			parser.ReadValue(); // discard VAR
			m_Index = parser.ReadValue();
		}

		public Int32 Index {
			get { return (Int32)m_Index; }
		}
		public override Int32 GenericParameterIndex {
			get { return Index; }
		}
	}
}
