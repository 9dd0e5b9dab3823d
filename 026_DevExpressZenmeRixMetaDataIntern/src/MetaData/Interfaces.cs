// The add-in's public metadata contract (DevExpress.ZenmeRix.MetaData), written from what 026 implements and 013/024 call.
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.MetaData {
	/// <summary>
	/// Each predicate returns true for an item that should match; the Find methods of IMemberScope
	/// and IModuleInfo take one as their only filter.
	/// </summary>
	public delegate bool TypePredicate(ITypeInfo type);
	public delegate bool FieldPredicate(IFieldInfo field);
	public delegate bool MethodPredicate(IMethodInfo method);
	public delegate bool PropertyPredicate(IPropertyInfo property);
	public delegate bool EventPredicate(IEventInfo ev);

	/// <summary>
	/// BuildDisplayText appends to a builder the caller owns, so several items can share one
	/// buffer, while GetDisplayText returns a finished string; the overload without options leaves
	/// the flags to the implementation.
	/// </summary>
	public interface IDisplayableItem {
		void BuildDisplayText(StringBuilder builder, DisplayTextOptions options);
		string GetDisplayText();
		string GetDisplayText(DisplayTextOptions options);
	}
	public interface IMetaDataScopeItem {
		IMetaDataScope Scope { get; }
	}
	public interface IAssemblyItem {
		IAssemblyInfo Assembly { get; }
	}
	public interface IModuleItem : IAssemblyItem {
		IModuleInfo Module { get; }
	}
	/// <summary>
	/// Name, display text and the owning scope are the common ground that most info interfaces
	/// below build on.
	/// </summary>
	public interface IMetaDataInfo : IDisplayableItem, IMetaDataScopeItem {
		string Name { get; }
	}
	/// <summary>
	/// IsDefined names the attribute by a string rather than an ITypeInfo, so testing for one needs
	/// no type object in hand.
	/// </summary>
	public interface IAttributeSupporter {
		ICustomAttributeInfo[] GetCustomAttributes(bool inherited);
		bool IsDefined(string attribute, bool inherited);
	}
	public interface IAttributeInfo : IMetaDataInfo {
		ITypeInfo Type { get; }
		CustomAttributeArgument[] Arguments { get; }
	}
	/// <summary>
	/// Positional arguments come from IAttributeInfo.Arguments and named ones from NamedArguments,
	/// so a reader wanting every value must read both arrays; Parent is the item the attribute is
	/// attached to.
	/// </summary>
	public interface ICustomAttributeInfo : IAttributeInfo, IModuleItem {
		IMetaDataInfo Parent { get; }
		IMethodInfo Method { get; }
		CustomAttributeArgument[] NamedArguments { get; }
	}
	/// <summary>
	/// IMethodInfo implements this, so a method can map the index of one of its generic parameters
	/// to a type.
	/// </summary>
	public interface IGenericResolver {
		ITypeInfo GetGenericParameter(int index);
	}
	public interface IGenericsSupporter {
		bool IsGeneric { get; }
		bool IsGenericDefinition { get; }
		bool HasGenericParameters { get; }
		ITypeInfo[] GenericArguments { get; }
	}
	/// <summary>
	/// Each member kind gets the same trio: a single-result Find, an array-returning FindAll and a
	/// single-result FindLast, each driven only by the predicate.
	/// </summary>
	public interface IMemberScope {
		IEventInfo FindEvent(EventPredicate predicate);
		IEventInfo[] FindAllEvents(EventPredicate predicate);
		IEventInfo FindLastEvent(EventPredicate predicate);
		IFieldInfo FindField(FieldPredicate predicate);
		IFieldInfo[] FindAllFields(FieldPredicate predicate);
		IFieldInfo FindLastField(FieldPredicate predicate);
		IMethodInfo FindMethod(MethodPredicate predicate);
		IMethodInfo[] FindAllMethods(MethodPredicate predicate);
		IMethodInfo FindLastMethod(MethodPredicate predicate);
		IPropertyInfo FindProperty(PropertyPredicate predicate);
		IPropertyInfo[] FindAllProperties(PropertyPredicate predicate);
		IPropertyInfo FindLastProperty(PropertyPredicate predicate);
	}
	/// <summary>
	/// ElementType goes with the array, by-reference and pointer shapes, and ParentType with
	/// NestedName goes with IsNested.
	/// </summary>
	public interface ITypeReferenceInfo {
		CustomAttributeArgument[] GetStructLayoutArguments();
		bool HasStructLayoutAttribute { get; }
		string Namespace { get; }
		string FullName { get; }
		string FullyQualifiedName { get; }
		ITypeInfo BaseType { get; }
		ITypeInfo[] Interfaces { get; }
		bool IsNested { get; }
		ITypeInfo ParentType { get; }
		string NestedName { get; }
		Visibility Visibility { get; }
		bool IsArray { get; }
		bool IsByRef { get; }
		bool IsPointer { get; }
		bool HasElementType { get; }
		ITypeInfo ElementType { get; }
		bool IsClass { get; }
		bool IsDelegate { get; }
		bool IsEnum { get; }
		bool IsInterface { get; }
		bool IsValueType { get; }
		bool IsVBModule { get; }
		bool IsAbstract { get; }
		bool IsSealed { get; }
		bool IsSerializable { get; }
		bool IsImport { get; }
		IFieldInfo[] Fields { get; }
		IMethodInfo[] Methods { get; }
		IPropertyInfo[] Properties { get; }
		IEventInfo[] Events { get; }
		bool IsGenericParameter { get; }
		int GenericParameterIndex { get; }
		bool DeclaresExtensionMethods { get; }
		bool IsUnresolved { get; }
	}
	/// <summary>
	/// ITypeInfo joins the shape queries, member search, attributes and generics in one interface;
	/// Resolve returns another ITypeInfo, and IsUnresolved from ITypeReferenceInfo reports whether
	/// this one is resolved.
	/// </summary>
	public interface ITypeInfo : IMetaDataInfo, IModuleItem, IGenericsSupporter, IAttributeSupporter, IMemberScope, ITypeReferenceInfo {
		ITypeInfo GenericDefinition { get; }
		ITypeInfo[] GetInterfaces();
		bool IsSubclassOf(string typeName);
		ITypeInfo Resolve();
	}
	/// <summary>
	/// An element implementing this exposes, through RealType, the ITypeInfo behind it.
	/// </summary>
	public interface ITypeInfoProxyElement {
		ITypeInfo RealType { get; }
	}
	/// <summary>
	/// Rank counts dimensions; Sizes and LoBounds are separate arrays, so read them up to their own
	/// Length rather than assuming Rank entries.
	/// </summary>
	public interface IArrayTypeInfo : ITypeInfo {
		int Rank { get; }
		int[] Sizes { get; }
		int[] LoBounds { get; }
	}
	/// <summary>
	/// Index is the position among the owner's generic parameters, and Owner is typed as
	/// IMetaDataInfo because the owner may be a type or a method; Flags stays a raw uint.
	/// </summary>
	public interface IGenericParamInfo : ITypeInfo {
		int Index { get; }
		uint Flags { get; }
		ITypeInfo[] GenericParamConstraints { get; }
		IMetaDataInfo Owner { get; }
		TypeParameterDirection TypeParameterDirection { get; }
	}
	/// <summary>
	/// ParentType is the declaring type, reached the same way from fields, methods, properties and
	/// events.
	/// </summary>
	public interface IMemberInfo : IMetaDataInfo, IModuleItem, IAttributeSupporter {
		ITypeInfo ParentType { get; }
		bool IsDynamic { get; }
	}
	/// <summary>
	/// Value is typed object so a constant of any primitive or string type fits.
	/// </summary>
	public interface IFieldInfo : IMemberInfo {
		ITypeInfo Type { get; }
		Visibility Visibility { get; }
		bool IsStatic { get; }
		bool IsConst { get; }
		bool IsInitOnly { get; }
		bool IsLiteral { get; }
		object Value { get; }
		IFieldSignature Signature { get; }
	}
	/// <summary>
	/// MethodBody holds the raw body bytes while Instructions, LocalVariables and Handlers give its
	/// decoded parts; Token is typed object, so its concrete type is up to the implementation.
	/// </summary>
	public interface IMethodInfo : IMemberInfo, IGenericsSupporter, IGenericResolver {
		byte[] MethodBody { get; }
		Visibility Visibility { get; }
		ITypeInfo ReturnType { get; }
		IParameterInfo[] Parameters { get; }
		bool IsStatic { get; }
		bool IsPInvokeImpl { get; }
		bool IsExternMethodImpl { get; }
		bool IsExtern { get; }
		bool IsFinal { get; }
		bool IsVirtual { get; }
		bool IsNewSlot { get; }
		bool IsHideBySig { get; }
		bool IsAbstract { get; }
		bool IsConstructor { get; }
		bool IsTypeInitializer { get; }
		bool IsExtensionMethod { get; }
		ITypeInfo ExtensionType { get; }
		IPropertyInfo[] Properties { get; }
		/// <summary>
		/// The getter, setter and event-accessor flags report roles; Properties and Events list the
		/// members those roles belong to.
		/// </summary>
		bool IsPropertyGetter { get; }
		bool IsPropertySetter { get; }
		IEventInfo[] Events { get; }
		bool IsEventAddOn { get; }
		bool IsEventRemoveOn { get; }
		bool IsEventFire { get; }
		IMethodSignature Signature { get; }
		int CodeRVA { get; }
		List<IMetaDataSignature> LocalVariables { get; }
		List<Instruction> Instructions { get; }
		List<ExceptionHandlerData> Handlers { get; }
		object Token { get; }
		string GetImportScope();
		CustomAttributeArgument[] GetImportAttributeArguments();
		CustomAttributeArgument[] GetMethodImplAttributeArguments();
	}
	public interface IPropertyInfo : IMemberInfo {
		ITypeInfo Type { get; }
		IMethodInfo GetMethod { get; }
		IMethodInfo SetMethod { get; }
		bool CanRead { get; }
		bool CanWrite { get; }
		bool IsStatic { get; }
		IParameterInfo[] Parameters { get; }
		IMetaDataSignature Signature { get; }
	}
	public interface IEventInfo : IMemberInfo {
		ITypeInfo Type { get; }
		IMethodInfo AddMethod { get; }
		IMethodInfo RemoveMethod { get; }
		IMethodInfo FireMethod { get; }
		bool IsStatic { get; }
	}
	/// <summary>
	/// Position is the parameter's index in its method; HasDefaultValue tells whether Value carries
	/// a default, since a default of null cannot be told from no default by Value alone.
	/// </summary>
	public interface IParameterInfo : IMetaDataInfo, IAttributeSupporter {
		ITypeInfo Type { get; }
		IMethodInfo Method { get; }
		int Position { get; }
		bool IsIn { get; }
		bool IsOut { get; }
		bool IsOptional { get; }
		bool IsParamArray { get; }
		bool HasDefaultValue { get; }
		object Value { get; }
		bool IsDynamic { get; }
	}
	/// <summary>
	/// GetMemberInfo maps the reference to a member; the overload takes an ITypeInfo to use as the
	/// declaring type.
	/// </summary>
	public interface IMemberRefInfo : IMetaDataInfo, IModuleItem {
		IMetaDataInfo Parent { get; }
		IMetaDataSignature Signature { get; }
		IMemberInfo GetMemberInfo();
		IMemberInfo GetMemberInfo(ITypeInfo parentType);
	}
	/// <summary>
	/// GetType looks up one type by name, GetTypes returns all of them and GetExportedTypes only
	/// the exported ones.
	/// </summary>
	public interface IAssemblyInfo : IMetaDataInfo, IAttributeSupporter {
		string FullName { get; }
		Version Version { get; }
		string Culture { get; }
		byte[] PublicKey { get; }
		byte[] PublicKeyToken { get; }
		uint HashAlgorithm { get; }
		uint Flags { get; }
		IModuleInfo[] Modules { get; }
		IModuleInfo ManifestModule { get; }
		IManifestResourceInfo[] ManifestResources { get; }
		string[] Files { get; }
		ITypeInfo GetType(string name);
		ITypeInfo[] GetTypes();
		ITypeInfo[] GetExportedTypes();
		bool IsUnresolved { get; }
	}
	/// <summary>
	/// Resolved and Resolve pair a status flag with the call that produces the IAssemblyInfo.
	/// </summary>
	public interface IAssemblyReferenceInfo : IMetaDataInfo, IModuleItem {
		string FullName { get; }
		Version Version { get; }
		string Culture { get; }
		byte[] PublicKeyToken { get; }
		uint Flags { get; }
		bool Resolved { get; }
		IAssemblyInfo Resolve();
	}
	public interface IModuleReferenceInfo : IMetaDataInfo, IModuleItem {
	}
	public interface IManifestResourceInfo : IMetaDataInfo, IAssemblyItem {
		byte[] FileData { get; }
	}
	/// <summary>
	/// MVID is the module version GUID; the Find members mirror IMemberScope and add a trio for
	/// types, and GetType and GetTypes take a TypeMatchOptions to filter by visibility and
	/// namespace.
	/// </summary>
	public interface IModuleInfo : IMetaDataInfo, IAssemblyItem {
		Guid MVID { get; }
		IFieldInfo FindField(FieldPredicate predicate);
		IFieldInfo[] FindAllFields(FieldPredicate predicate);
		IFieldInfo FindLastField(FieldPredicate predicate);
		IMethodInfo FindMethod(MethodPredicate predicate);
		IMethodInfo[] FindAllMethods(MethodPredicate predicate);
		IMethodInfo FindLastMethod(MethodPredicate predicate);
		IPropertyInfo FindProperty(PropertyPredicate predicate);
		IPropertyInfo[] FindAllProperties(PropertyPredicate predicate);
		IPropertyInfo FindLastProperty(PropertyPredicate predicate);
		ITypeInfo FindType(TypePredicate predicate);
		ITypeInfo[] FindAllTypes(TypePredicate predicate);
		ITypeInfo FindLastType(TypePredicate predicate);
		ITypeInfo GetType(string name);
		ITypeInfo GetType(string name, TypeMatchOptions options);
		ITypeInfo[] GetTypes();
		ITypeInfo[] GetTypes(TypeMatchOptions options);
		IAssemblyReferenceInfo[] AssemblyReferences { get; }
		IModuleReferenceInfo[] ModuleReferences { get; }
		IFieldInfo[] GlobalFields { get; }
		IMethodInfo[] GlobalMethods { get; }
		ITypeInfo[] Types { get; }
	}
	/// <summary>
	/// ID numbers a row within its table, while Token is the uint that identifies the row in the
	/// module.
	/// </summary>
	public interface IMetaDataTableRow {
		int ID { get; }
		uint Token { get; }
	}
	public interface IMetaDataTable {
		int ID { get; }
		IMetaDataTableRow[] Rows { get; }
	}
	/// <summary>
	/// A scope is the loaded view of the file at Location; ForceLoad, Reload and ReloadIfModified
	/// refresh it, the last returning a bool, and Close ends it, with one overload taking a release
	/// flag.
	/// </summary>
	public interface IMetaDataScope {
		string Location { get; }
		IAssemblyInfo Assembly { get; }
		IModuleInfo Module { get; }
		IMetaDataTable[] Tables { get; }
		IMetaDataTable GetTable(MetaDataTableType type);
		ITypeInfo FindType(string typeName);
		ITypeInfo FindType(string typeName, string assemblyName);
		string[] FriendAssemblyNames { get; }
		XmlNamespaces XmlNamespaces { get; }
		int TotalMemory { get; }
		void ForceLoad();
		void Reload();
		bool ReloadIfModified();
		void Close();
		void Close(bool release);
	}
	/// <summary>
	/// Pinned marks a local whose referent stays at a fixed address.
	/// </summary>
	public interface ILocalVariable : Signatures.IMetaDataSignature {
		bool Pinned { get; }
		ITypeInfo Type { get; }
	}
	/// <summary>
	/// Resolve and ResolvePartial both map an assembly reference to an IAssemblyInfo under the
	/// given ScopeOptions flags.
	/// </summary>
	public interface IAssemblyResolver {
		IAssemblyInfo Resolve(IAssemblyReferenceInfo reference, ScopeOptions options);
		IAssemblyInfo ResolvePartial(IAssemblyReferenceInfo reference, ScopeOptions options);
	}
}
namespace DevExpress.ZenmeRix.MetaData.Signatures {
	/// <summary>
	/// Adds nothing to IDisplayableItem; it only groups the signature kinds below under one type.
	/// </summary>
	public interface IMetaDataSignature : IDisplayableItem {
	}
	public interface IFieldSignature : IMetaDataSignature {
		ITypeInfo Type { get; }
	}
	public interface IParameterSignature : IMetaDataSignature {
		ITypeInfo Type { get; }
	}
	public interface IReturnTypeSignature : IMetaDataSignature {
		ITypeInfo Type { get; }
	}
	/// <summary>
	/// HasThis and ExplicitThis are separate flags, CallingConvention is kept as a raw uint, and
	/// GenericParameterCount gives how many type parameters the method declares.
	/// </summary>
	public interface IMethodSignature : IMetaDataSignature {
		bool HasThis { get; }
		bool ExplicitThis { get; }
		uint CallingConvention { get; }
		IReturnTypeSignature ReturnType { get; }
		IParameterSignature[] Parameters { get; }
		int GenericParameterCount { get; }
	}
}
