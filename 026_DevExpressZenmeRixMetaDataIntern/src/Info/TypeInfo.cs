/*
 * Models the types a module's tokens can name and answers structural questions about them: base
 * type, interfaces, members, generic parameters and display text. TypeInfo.New chooses the
 * concrete class from the token's table. A TypeDef reads its names in the constructor and builds
 * its member lists lazily from the row's token lists, reusing member wrappers already attached to
 * rows. A TypeRef resolves once to a type in the referenced assembly or module and forwards almost
 * every query to it, with base-class defaults when resolution fails. A TypeSpec parses its blob
 * lazily into a signature element and forwards everything to it. The owner type or method it is
 * given is used to supply generic parameters for its type variables.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.AssemblyParser;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Helpers;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info {
	/// <summary>
	/// A type known by a token of this module: a definition (TypeDefInfo1/2), a reference to one in
	/// another assembly (TypeRefInfo), a constructed type (TypeSpecInfo) or a generic parameter
	/// (GenericParamInfo). Nested types are named with dots: their Namespace is the enclosing
	/// type's full name.
	/// </summary>
	internal abstract class TypeInfo : ModuleItem, ITypeInfo, IGenericResolver {
		protected TypeInfo(MetaDataScope scope, uint token, ModuleInfo module) : base(scope, token, module) {
		}
		protected TypeInfo(MetaDataScope scope, MetaDataTableRow row, ModuleInfo module) : base(scope, row, module) {
		}
		/// <summary>
		/// A TypeDef token with a module returns the module's instance, so callers share it.
		/// TypeRef, TypeSpec and GenericParam tokens give a fresh object on every call, so none of
		/// their lazily built state is shared. Tokens of any other table, such as MethodDef, give
		/// null.
		/// </summary>
		public static TypeInfo New(MetaDataScope scope, uint token, ModuleInfo module) {
			switch (MetaDataToken.TypeFromToken(token)) {
				case MetaDataToken.mdtTypeDef:
					if (module != null)
						return module.GetType(token);
					return new TypeDefInfo2(scope, scope.FindRowByToken(token), module);
				case MetaDataToken.mdtTypeRef:
					return new TypeRefInfo(scope, token, module);
				case MetaDataToken.mdtTypeSpec:
					return new TypeSpecInfo(scope, token, module);
				case MetaDataToken.mdtGenericParam:
					return new GenericParamInfo(scope, token, module);
			}
			return null;
		}
		/// <summary>
		/// Options that match types of every visibility, for lookups by name that must find
		/// non-public types too.
		/// </summary>
		internal static TypeMatchOptions CreateAllMatchOptions() {
			TypeMatchOptions options = new TypeMatchOptions();
			options.Private = true;
			options.Assembly = true;
			options.Family = true;
			options.FamilyAndAssembly = true;
			options.FamilyOrAssembly = true;
			return options;
		}
		internal PropertyInfo GetProperty(uint token) {
			// A linear search by token. Entries that are not PropertyInfo are skipped, and null is
			// returned when none matches; GetEvent, GetMethod and GetField do the same for their
			// members.
			foreach (IPropertyInfo property in Properties) {
				PropertyInfo info = property as PropertyInfo;
				if (info != null && info.Token == token)
					return info;
			}
			return null;
		}
		internal EventInfo GetEvent(uint token) {
			foreach (IEventInfo ev in Events) {
				EventInfo info = ev as EventInfo;
				if (info != null && info.Token == token)
					return info;
			}
			return null;
		}
		internal MethodInfo GetMethod(uint token) {
			foreach (IMethodInfo method in Methods) {
				MethodInfo info = method as MethodInfo;
				if (info != null && info.Token == token)
					return info;
			}
			return null;
		}
		internal FieldInfo GetField(uint token) {
			foreach (IFieldInfo field in Fields) {
				FieldInfo info = field as FieldInfo;
				if (info != null && info.Token == token)
					return info;
			}
			return null;
		}

		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// With QualifyNames the text starts with the assembly's display text in brackets.
			if ((options & DisplayTextOptions.QualifyNames) == DisplayTextOptions.QualifyNames && Assembly != null) {
				builder.Append('[');
				Assembly.BuildDisplayText(builder, options);
				builder.Append(']');
			}
			string text = (options & DisplayTextOptions.FullNames) == DisplayTextOptions.FullNames ? FullName : Name;
			ITypeInfo[] arguments = GenericArguments;
			// For a generic type, the arity suffix after the first backtick is cut and the
			// arguments are listed. For example, Dictionary`2 with arguments K and V prints as
			// Dictionary<K,V>. A backtick at index 0 is kept, and a non-generic name prints
			// unchanged, backtick included.
			if (IsGeneric && arguments.Length > 0) {
				int index = text.IndexOf('`');
				if (index > 0)
					text = text.Substring(0, index);
				builder.Append(text);
				builder.Append('<');
				for (int i = 0; i < arguments.Length; i++) {
					if (i > 0)
						builder.Append(',');
					arguments[i].BuildDisplayText(builder, options);
				}
				builder.Append('>');
			} else
				builder.Append(text);
		}

		#region member search
		/// <summary>
		/// The search methods share one pattern: Find returns the first match in declaration order,
		/// FindAll returns every match (an empty array when there is none), and FindLast scans from
		/// the end. Null members are skipped, and a null predicate throws ArgumentNullException.
		/// </summary>
		public virtual IEventInfo FindEvent(EventPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			foreach (IEventInfo member in Events)
				if (member != null && predicate(member))
					return member;
			return null;
		}
		public virtual IEventInfo[] FindAllEvents(EventPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			List<IEventInfo> result = new List<IEventInfo>();
			foreach (IEventInfo member in Events)
				if (member != null && predicate(member))
					result.Add(member);
			return result.ToArray();
		}
		public virtual IEventInfo FindLastEvent(EventPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			IEventInfo[] members = Events;
			for (int i = members.Length - 1; i >= 0; i--)
				if (members[i] != null && predicate(members[i]))
					return members[i];
			return null;
		}
		public virtual IFieldInfo FindField(FieldPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			foreach (IFieldInfo member in Fields)
				if (member != null && predicate(member))
					return member;
			return null;
		}
		public virtual IFieldInfo[] FindAllFields(FieldPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			List<IFieldInfo> result = new List<IFieldInfo>();
			foreach (IFieldInfo member in Fields)
				if (member != null && predicate(member))
					result.Add(member);
			return result.ToArray();
		}
		public virtual IFieldInfo FindLastField(FieldPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			IFieldInfo[] members = Fields;
			for (int i = members.Length - 1; i >= 0; i--)
				if (members[i] != null && predicate(members[i]))
					return members[i];
			return null;
		}
		public virtual IMethodInfo FindMethod(MethodPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			foreach (IMethodInfo member in Methods)
				if (member != null && predicate(member))
					return member;
			return null;
		}
		public virtual IMethodInfo[] FindAllMethods(MethodPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			List<IMethodInfo> result = new List<IMethodInfo>();
			foreach (IMethodInfo member in Methods)
				if (member != null && predicate(member))
					result.Add(member);
			return result.ToArray();
		}
		public virtual IMethodInfo FindLastMethod(MethodPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			IMethodInfo[] members = Methods;
			for (int i = members.Length - 1; i >= 0; i--)
				if (members[i] != null && predicate(members[i]))
					return members[i];
			return null;
		}
		public virtual IPropertyInfo FindProperty(PropertyPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			foreach (IPropertyInfo member in Properties)
				if (member != null && predicate(member))
					return member;
			return null;
		}
		public virtual IPropertyInfo[] FindAllProperties(PropertyPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			List<IPropertyInfo> result = new List<IPropertyInfo>();
			foreach (IPropertyInfo member in Properties)
				if (member != null && predicate(member))
					result.Add(member);
			return result.ToArray();
		}
		public virtual IPropertyInfo FindLastProperty(PropertyPredicate predicate) {
			if (predicate == null)
				throw new ArgumentNullException("predicate");
			IPropertyInfo[] members = Properties;
			for (int i = members.Length - 1; i >= 0; i--)
				if (members[i] != null && predicate(members[i]))
					return members[i];
			return null;
		}
		#endregion

		public virtual ITypeInfo[] GetInterfaces() {
			// Only the directly listed interfaces are returned; those inherited through base types
			// are not included.
			return Interfaces;
		}
		/// <summary>
		/// True when typeName is the full name of a base type up the chain (not of the type itself).
		/// </summary>
		public virtual bool IsSubclassOf(string typeName) {
			ITypeInfo baseType = BaseType;
			// The walk stops after 64 base types, so a base chain that loops back on itself cannot
			// spin forever. For C : B : A, IsSubclassOf("A") checks B first, then A, and returns
			// true; the name of C itself is never compared.
			int depth = 0;
			while (baseType != null && depth++ < 64) {
				if (baseType.FullName == typeName)
					return true;
				baseType = baseType.BaseType;
			}
			return false;
		}
		public virtual ITypeInfo Resolve() {
			// Definitions and generic parameters are already resolved; TypeRefInfo and
			// TypeSpecInfo override this.
			return this;
		}
		public virtual ITypeInfo GetGenericParameter(int index) {
			ITypeInfo[] arguments = GenericArguments;
			// An index outside 0 to Length-1 gives null. For a generic definition, the result is
			// the definition's own GenericParamInfo at that position.
			if (arguments == null || index < 0 || index >= arguments.Length)
				return null;
			return arguments[index];
		}
		public virtual ICustomAttributeInfo[] GetCustomAttributes(bool inherited) {
			// There are no attributes by default. Definitions read their own, and references take
			// them from the resolved type.
			return MemoryHelper.EmptyCustomAttributeArray;
		}
		public virtual bool IsDefined(string attribute, bool inherited) {
			return CustomAttributeInfo.IsDefined(GetCustomAttributes(inherited), attribute);
		}
		public virtual CustomAttributeArgument[] GetStructLayoutArguments() {
			return null;
		}
		public virtual bool HasStructLayoutAttribute { get { return false; } }
		public abstract string Namespace { get; }
		public virtual string FullName { get { return RowHelper.CombainName(Namespace, Name); } }
		public virtual string FullyQualifiedName {
			get {
				IAssemblyInfo assembly = ((IAssemblyItem)this).Assembly;
				// For example, type N.T in an assembly becomes "N.T, " followed by that assembly's
				// full name. Without an assembly it is just FullName.
				return assembly == null ? FullName : FullName + ", " + assembly.FullName;
			}
		}
		public virtual ITypeInfo BaseType { get { return null; } }
		public virtual ITypeInfo[] Interfaces { get { return MemoryHelper.EmptyTypeArray; } }
		public virtual bool IsNested { get { return false; } }
		public virtual ITypeInfo ParentType { get { return null; } }
		public virtual string NestedName { get { return Name; } }
		public virtual Visibility Visibility { get { return Visibility.Public; } }
		public virtual bool IsArray { get { return false; } }
		public virtual bool IsByRef { get { return false; } }
		public virtual bool IsPointer { get { return false; } }
		public virtual bool HasElementType { get { return false; } }
		public virtual ITypeInfo ElementType { get { return null; } }
		public virtual bool IsClass { get { return false; } }
		public virtual bool IsDelegate { get { return false; } }
		public virtual bool IsEnum { get { return false; } }
		public virtual bool IsInterface { get { return false; } }
		public virtual bool IsValueType { get { return false; } }
		public virtual bool IsVBModule { get { return false; } }
		public virtual bool IsAbstract { get { return false; } }
		public virtual bool IsSealed { get { return false; } }
		public virtual bool IsSerializable { get { return false; } }
		public virtual bool IsImport { get { return false; } }
		public virtual IFieldInfo[] Fields { get { return MemoryHelper.EmptyFieldArray; } }
		public virtual IMethodInfo[] Methods { get { return MemoryHelper.EmptyMethodArray; } }
		public virtual IPropertyInfo[] Properties { get { return MemoryHelper.EmptyPropertyArray; } }
		public virtual IEventInfo[] Events { get { return MemoryHelper.EmptyEventArray; } }
		public virtual bool IsGenericParameter { get { return false; } }
		public virtual int GenericParameterIndex { get { return -1; } }
		public virtual bool DeclaresExtensionMethods { get { return false; } }
		public virtual bool IsUnresolved { get { return false; } }
		/// <summary>
		/// Only a type that reports itself as a generic definition returns itself; every other type
		/// gets null unless a subclass overrides this.
		/// </summary>
		public virtual ITypeInfo GenericDefinition { get { return IsGenericDefinition ? this : null; } }
		public virtual bool IsGeneric { get { return false; } }
		public virtual bool IsGenericDefinition { get { return false; } }
		public virtual bool HasGenericParameters { get { return false; } }
		public virtual ITypeInfo[] GenericArguments { get { return MemoryHelper.EmptyTypeArray; } }
	}

	/// <summary>
	/// A type defined in this module, read from its TypeDef row.
	/// </summary>
	internal abstract class TypeDefInfo : TypeInfo {
		const string STR_SystemValueType = "System.ValueType";
		const string STR_SystemEnum = "System.Enum";
		const string STR_SystemMulticastDelegate = "System.MulticastDelegate";
		const string STR_StandardModuleAttribute = "Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute";
		const string STR_ExtensionAttribute = "System.Runtime.CompilerServices.ExtensionAttribute";
		const string STR_SerializableAttribute = "System.SerializableAttribute";
		MetaDataTypeDefRow m_Row;
		string m_TypeName;
		string m_TypeNamespace;
		TypeInfo m_BaseType;
		bool m_BaseTypeLoaded;
		TypeInfo[] m_Interfaces;
		FieldInfo[] m_Fields;
		MethodInfo[] m_Methods;
		PropertyInfo[] m_Properties;
		EventInfo[] m_Events;
		protected TypeDefInfo(MetaDataScope scope, MetaDataTableRow row, ModuleInfo module) : base(scope, row, module) {
			m_Row = (MetaDataTypeDefRow)row;
			m_Row.ParentInfo = this;
			// The row's ID is used as the index into the TypeDef table of the metadata. Name and
			// namespace are read once here and never change afterwards.
			TypeDefScheme scheme = (TypeDefScheme)scope.MetaData.TableStream.Tables.GetTable(TableType.TypeDef)[row.ID];
			m_TypeName = scope.MetaData.GetString(scheme.TypeNameIndex);
			m_TypeNamespace = scope.MetaData.GetString(scheme.TypeNamespaceIndex);
		}
		internal MetaDataTypeDefRow Row { get { return m_Row; } }
		public override string Name { get { return m_TypeName; } }
		public override string Namespace {
			get {
				ITypeInfo parent = ParentType;
				// A nested type in N.Outer reports Namespace "N.Outer", which makes its FullName
				// "N.Outer.Inner".
				return parent != null ? parent.FullName : m_TypeNamespace;
			}
		}
		/// <summary>
		/// A zero row id in EnclosingClass means the type is top level.
		/// </summary>
		public override bool IsNested { get { return MetaDataToken.RidFromToken(m_Row.EnclosingClass) != 0; } }
		public override ITypeInfo ParentType {
			get { return IsNested ? Module.GetType(m_Row.EnclosingClass) : null; }
		}
		/// <summary>
		/// A TypeSpec base (a generic instance) is read in the context of this type.
		/// </summary>
		TypeInfo GetOwnedType(uint token) {
			TypeInfo type = TypeInfo.New(Scope, token, Module);
			TypeSpecInfo spec = type as TypeSpecInfo;
			if (spec != null)
				spec.SetOwner(this);
			return type;
		}
		public override ITypeInfo BaseType {
			get {
				// A separate loaded flag is needed because null is a valid cached result: a type
				// with no base (Extends row id 0) would otherwise read the row again on every
				// access.
				if (!m_BaseTypeLoaded) {
					m_BaseTypeLoaded = true;
					if (MetaDataToken.RidFromToken(m_Row.Extends) != 0)
						m_BaseType = GetOwnedType(m_Row.Extends);
				}
				return m_BaseType;
			}
		}
		public override ITypeInfo[] Interfaces {
			get {
				if (m_Interfaces == null) {
					List<TypeInfo> result = new List<TypeInfo>();
					// Each token names an InterfaceImpl row whose Interface column holds the
					// implemented type. Tokens that do not lead to such a row are skipped, and the
					// list is cached after the first build.
					foreach (uint token in m_Row.Interfaces) {
						MetaDataInterfaceImplRow row = Scope.FindRowByToken(token) as MetaDataInterfaceImplRow;
						if (row != null)
							result.Add(GetOwnedType(row.Interface));
					}
					m_Interfaces = result.ToArray();
				}
				return m_Interfaces;
			}
		}
		string BaseTypeName {
			get {
				ITypeInfo baseType = BaseType;
				return baseType == null ? null : baseType.FullName;
			}
		}
		public override Visibility Visibility { get { return CorTypeAttr.GetVisibility(m_Row.Flags); } }
		public override bool IsInterface { get { return CorTypeAttr.IsTdInterface(m_Row.Flags); } }
		public override bool IsAbstract { get { return CorTypeAttr.IsTdAbstract(m_Row.Flags); } }
		public override bool IsSealed { get { return CorTypeAttr.IsTdSealed(m_Row.Flags); } }
		public override bool IsImport { get { return CorTypeAttr.IsTdImport(m_Row.Flags); } }
		/// <summary>
		/// Either the serializable flag in the TypeDef row or a SerializableAttribute on the type
		/// makes it serializable.
		/// </summary>
		public override bool IsSerializable { get { return CorTypeAttr.IsTdSerializable(m_Row.Flags) || IsDefined(STR_SerializableAttribute, false); } }
		/// <summary>
		/// Only the direct base is checked; a type whose base is System.Enum is an enum.
		/// </summary>
		public override bool IsEnum { get { return BaseTypeName == STR_SystemEnum; } }
		public override bool IsValueType {
			get {
				string baseName = BaseTypeName;
				// A struct whose base is System.ValueType is a value type, and so is an enum,
				// whose base is System.Enum. System.Enum itself derives from System.ValueType but
				// is excluded, so it counts as a class.
				return (baseName == STR_SystemValueType && FullName != STR_SystemEnum) || baseName == STR_SystemEnum;
			}
		}
		/// <summary>
		/// Only the direct base counts, so System.MulticastDelegate itself, whose base is
		/// System.Delegate, is not reported as a delegate.
		/// </summary>
		public override bool IsDelegate { get { return BaseTypeName == STR_SystemMulticastDelegate; } }
		/// <summary>
		/// Everything that is neither an interface nor a value type is a class here, delegates
		/// included.
		/// </summary>
		public override bool IsClass { get { return !IsInterface && !IsValueType; } }
		public override bool IsVBModule { get { return IsDefined(STR_StandardModuleAttribute, false); } }
		public override bool DeclaresExtensionMethods { get { return IsDefined(STR_ExtensionAttribute, false); } }
		public override ICustomAttributeInfo[] GetCustomAttributes(bool inherited) {
			return CustomAttributeInfo.GetCustomAttributes(Module, m_Row.CustomAttributes);
		}
		public override CustomAttributeArgument[] GetStructLayoutArguments() {
			return Module.GetStructLayoutArguments(m_Row.ID, m_Row.Flags);
		}
		public override bool HasStructLayoutAttribute {
			// True only for value types that also have a ClassLayout row in the module.
			get { return IsValueType && Module.GetClassLayoutRow(m_Row.ID) != null; }
		}
		/// <summary>
		/// Members whose rows the scope dropped by visibility are left out.
		/// </summary>
		public override IFieldInfo[] Fields {
			get {
				if (m_Fields == null) {
					List<FieldInfo> result = new List<FieldInfo>();
					foreach (uint token in m_Row.Fields) {
						MetaDataTableRow row = Scope.FindRowByToken(token);
						// The wrapper already attached to the row is returned when there is one;
						// otherwise a new FieldInfo is made. Its constructor attaches it to the
						// row, so the next build finds it.
						if (row != null)
							result.Add(row.ParentInfo as FieldInfo ?? new FieldInfo(Scope, row, this));
					}
					m_Fields = result.ToArray();
				}
				return m_Fields;
			}
		}
		public override IMethodInfo[] Methods {
			get {
				if (m_Methods == null) {
					List<MethodInfo> result = new List<MethodInfo>();
					foreach (uint token in m_Row.Methods) {
						MetaDataTableRow row = Scope.FindRowByToken(token);
						if (row != null)
							result.Add(row.ParentInfo as MethodInfo ?? MethodInfo.New(Scope, token, this));
					}
					m_Methods = result.ToArray();
				}
				return m_Methods;
			}
		}
		public override IPropertyInfo[] Properties {
			get {
				if (m_Properties == null) {
					List<PropertyInfo> result = new List<PropertyInfo>();
					foreach (uint token in m_Row.Properties) {
						MetaDataTableRow row = Scope.FindRowByToken(token);
						// Built, cached and reused per row like Fields.
						if (row != null)
							result.Add(row.ParentInfo as PropertyInfo ?? new PropertyInfo(Scope, row, this));
					}
					m_Properties = result.ToArray();
				}
				return m_Properties;
			}
		}
		public override IEventInfo[] Events {
			get {
				if (m_Events == null) {
					List<EventInfo> result = new List<EventInfo>();
					foreach (uint token in m_Row.Events) {
						MetaDataTableRow row = Scope.FindRowByToken(token);
						// Built, cached and reused per row like Fields.
						if (row != null)
							result.Add(row.ParentInfo as EventInfo ?? new EventInfo(Scope, row, this));
					}
					m_Events = result.ToArray();
				}
				return m_Events;
			}
		}
	}
	/// <summary>
	/// A definition that keeps the base defaults for everything generic: no generic arguments, and
	/// IsGeneric is false.
	/// </summary>
	internal class TypeDefInfo1 : TypeDefInfo {
		public TypeDefInfo1(MetaDataScope scope, MetaDataTableRow row, ModuleInfo module) : base(scope, row, module) {
		}
	}
	/// <summary>
	/// A definition that reads its generic parameters from the row. TypeInfo.New builds this class
	/// when no module is given.
	/// </summary>
	internal class TypeDefInfo2 : TypeDefInfo {
		GenericParamInfo[] m_GenericArguments;
		public TypeDefInfo2(MetaDataScope scope, MetaDataTableRow row, ModuleInfo module) : base(scope, row, module) {
		}
		public override ITypeInfo[] GenericArguments {
			get {
				if (m_GenericArguments == null) {
					// A row without GenericParam tokens gives an empty array, so IsGeneric,
					// IsGenericDefinition and HasGenericParameters are all false.
					uint[] tokens = Row.GenericArguments ?? MemoryHelper.EmptyUint32Array;
					m_GenericArguments = new GenericParamInfo[tokens.Length];
					for (int i = 0; i < tokens.Length; i++)
						m_GenericArguments[i] = new GenericParamInfo(Scope, tokens[i], Module);
				}
				return m_GenericArguments;
			}
		}
		public override bool IsGeneric { get { return GenericArguments.Length > 0; } }
		public override bool IsGenericDefinition { get { return IsGeneric; } }
		public override bool HasGenericParameters { get { return IsGeneric; } }
	}

	/// <summary>
	/// A generic parameter of a type or method, from its GenericParam row.
	/// </summary>
	internal class GenericParamInfo : TypeInfo, IGenericParamInfo {
		MetaDataGenericParamRow m_Row;
		ITypeInfo[] m_Constraints;
		public GenericParamInfo(MetaDataScope scope, uint token, ModuleInfo module) : base(scope, token, module) {
			m_Row = (MetaDataGenericParamRow)Scope.FindRowByToken(token);
			m_Row.ParentInfo = this;
		}
		public override string Name { get { return m_Row.Name; } }
		public override string Namespace { get { return string.Empty; } }
		public override string FullName { get { return m_Row.Name; } }
		public override bool IsGenericParameter { get { return true; } }
		/// <summary>
		/// The position of this parameter in its owner's parameter list, taken from the row's Index
		/// column.
		/// </summary>
		public override int GenericParameterIndex { get { return (int)m_Row.Index; } }
		public override bool HasGenericParameters { get { return true; } }
		public override Visibility Visibility { get { return Visibility.Public; } }
		public int Index { get { return (int)m_Row.Index; } }
		public uint Flags { get { return m_Row.Flags; } }
		public TypeParameterDirection TypeParameterDirection {
			get {
				// The low two flag bits hold the variance: 1 is covariant, 2 is contravariant, and
				// 0 or 3 give None.
				switch (m_Row.Flags & 0x3) {
					case 1: return TypeParameterDirection.Covariant;
					case 2: return TypeParameterDirection.Contravariant;
				}
				return TypeParameterDirection.None;
			}
		}
		public ITypeInfo[] GenericParamConstraints {
			get {
				if (m_Constraints == null) {
					List<ITypeInfo> result = new List<ITypeInfo>();
					// Each constraint row's Constraint token goes through TypeInfo.New. Tokens
					// that are not constraint rows are skipped, and the array is cached.
					foreach (uint token in m_Row.GenericParamConstraints) {
						MetaDataGenericParamConstraintRow row = Scope.FindRowByToken(token) as MetaDataGenericParamConstraintRow;
						if (row != null)
							result.Add(TypeInfo.New(Scope, row.Constraint, Module));
					}
					m_Constraints = result.ToArray();
				}
				return m_Constraints;
			}
		}
		public IMetaDataInfo Owner {
			get {
				// A type owner comes from the module, so it is the shared definition instance. A
				// method owner is found through the resolver.
				if (MetaDataToken.TypeFromToken(m_Row.Owner) == MetaDataToken.mdtTypeDef)
					return Module.GetType(m_Row.Owner);
				return MetaDataResolver.GetInfo(Scope, m_Row.Owner, null);
			}
		}
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			// Only the parameter name is printed, whatever the options.
			builder.Append(Name);
		}
	}

	/// <summary>
	/// A type referenced from another assembly or module; its members are those of the type it
	/// resolves to, found by full name in the assembly of its resolution scope.
	/// </summary>
	internal class TypeRefInfo : TypeInfo {
		/// <summary>
		/// A TypeRef row; its names come from the row, and everything else comes from the resolved
		/// type.
		/// </summary>
		MetaDataTypeRefRow m_Row;
		TypeInfo m_Resolved;
		bool m_ResolveTried;
		public TypeRefInfo(MetaDataScope scope, uint token, ModuleInfo module) : base(scope, token, module) {
			m_Row = (MetaDataTypeRefRow)Scope.FindRowByToken(token);
			m_Row.ParentInfo = this;
		}
		TypeInfo ResolveCore() {
			uint resolutionScope = m_Row.ResolutionScope;
			TypeMatchOptions options = CreateAllMatchOptions();
			// An AssemblyRef scope looks up FullName in the module of the referenced assembly,
			// with every visibility allowed. A TypeRef scope means a nested type: the enclosing
			// reference is resolved first, then "Parent.Name" is looked up in the module of the
			// resolved parent. Any other scope is looked up in this module.
			switch (MetaDataToken.TypeFromToken(resolutionScope)) {
				case MetaDataToken.mdtAssemblyRef:
					foreach (AssemblyReferenceInfo reference in Module.AssemblyReferences) {
						// Only the reference whose token equals the scope is used. If that
						// assembly cannot be loaded, the search stops with null rather than trying
						// other references.
						if (reference.Token != resolutionScope)
							continue;
						AssemblyInfo assembly = reference.Resolve();
						if (assembly == null || assembly.Scope.Module == null)
							return null;
						return assembly.Scope.Module.GetType(FullName, options);
					}
					return null;
				case MetaDataToken.mdtTypeRef:
					TypeInfo parent = Module.GetType(resolutionScope) as TypeInfo;
					TypeInfo resolvedParent = parent == null ? null : parent.Resolve() as TypeInfo;
					if (resolvedParent == null || resolvedParent.Module == null)
						return null;
					// For example, Inner whose enclosing reference resolves to N.Outer is looked
					// up as "N.Outer.Inner".
					return resolvedParent.Module.GetType(RowHelper.CombainName(resolvedParent.FullName, Name), options);
			}
			return Module.GetType(FullName, options);
		}
		public override ITypeInfo Resolve() {
			// Resolution runs at most once. A failure is cached as null, so IsUnresolved stays
			// true and no later call tries again.
			if (!m_ResolveTried) {
				m_ResolveTried = true;
				m_Resolved = ResolveCore();
			}
			return m_Resolved;
		}
		ITypeInfo Real { get { return Resolve(); } }
		public override string Name { get { return m_Row.TypeName; } }
		public override string Namespace {
			get {
				// A nested reference takes the enclosing reference's FullName, which needs no
				// resolution. If the enclosing type cannot be found, the namespace is empty.
				if (MetaDataToken.TypeFromToken(m_Row.ResolutionScope) == MetaDataToken.mdtTypeRef) {
					TypeInfo parent = Module.GetType(m_Row.ResolutionScope);
					return parent == null ? string.Empty : parent.FullName;
				}
				return m_Row.Namespace;
			}
		}
		/// <summary>
		/// Reading this property triggers resolution if it has not happened yet.
		/// </summary>
		public override bool IsUnresolved { get { return Real == null; } }
		public override ICustomAttributeInfo[] GetCustomAttributes(bool inherited) { return Real != null ? Real.GetCustomAttributes(inherited) : base.GetCustomAttributes(inherited); }
		public override CustomAttributeArgument[] GetStructLayoutArguments() { return Real != null ? Real.GetStructLayoutArguments() : null; }
		public override bool HasStructLayoutAttribute { get { return Real != null && Real.HasStructLayoutAttribute; } }
		/// <summary>
		/// From here on every query forwards to the resolved type. An unresolved reference falls
		/// back to null, empty arrays, false or Public.
		/// </summary>
		public override ITypeInfo BaseType { get { return Real != null ? Real.BaseType : null; } }
		public override ITypeInfo[] Interfaces { get { return Real != null ? Real.Interfaces : base.Interfaces; } }
		/// <summary>
		/// Nesting is decided from the row alone, without resolving anything.
		/// </summary>
		public override bool IsNested { get { return MetaDataToken.TypeFromToken(m_Row.ResolutionScope) == MetaDataToken.mdtTypeRef; } }
		public override ITypeInfo ParentType { get { return IsNested ? Module.GetType(m_Row.ResolutionScope) : null; } }
		public override Visibility Visibility { get { return Real != null ? Real.Visibility : Visibility.Public; } }
		public override bool IsClass { get { return Real != null && Real.IsClass; } }
		public override bool IsDelegate { get { return Real != null && Real.IsDelegate; } }
		public override bool IsEnum { get { return Real != null && Real.IsEnum; } }
		public override bool IsInterface { get { return Real != null && Real.IsInterface; } }
		public override bool IsValueType { get { return Real != null && Real.IsValueType; } }
		public override bool IsVBModule { get { return Real != null && Real.IsVBModule; } }
		public override bool IsAbstract { get { return Real != null && Real.IsAbstract; } }
		public override bool IsSealed { get { return Real != null && Real.IsSealed; } }
		public override bool IsSerializable { get { return Real != null && Real.IsSerializable; } }
		public override bool IsImport { get { return Real != null && Real.IsImport; } }
		public override IFieldInfo[] Fields { get { return Real != null ? Real.Fields : base.Fields; } }
		public override IMethodInfo[] Methods { get { return Real != null ? Real.Methods : base.Methods; } }
		public override IPropertyInfo[] Properties { get { return Real != null ? Real.Properties : base.Properties; } }
		public override IEventInfo[] Events { get { return Real != null ? Real.Events : base.Events; } }
		public override bool DeclaresExtensionMethods { get { return Real != null && Real.DeclaresExtensionMethods; } }
		public override bool IsGeneric { get { return Real != null && Real.IsGeneric; } }
		public override bool IsGenericDefinition { get { return Real != null && Real.IsGenericDefinition; } }
		public override bool HasGenericParameters { get { return Real != null && Real.HasGenericParameters; } }
		public override ITypeInfo[] GenericArguments { get { return Real != null ? Real.GenericArguments : base.GenericArguments; } }
		public override ITypeInfo GetGenericParameter(int index) {
			// Type variables map to the resolved type's parameters; an unresolved reference gives
			// null.
			IGenericResolver resolver = Real as IGenericResolver;
			return resolver == null ? null : resolver.GetGenericParameter(index);
		}
	}

	/// <summary>
	/// A constructed type (array, pointer, generic instance, generic parameter) from a TypeSpec
	/// signature, read in the context of its owner type and method.
	/// </summary>
	internal class TypeSpecInfo : TypeInfo {
		MetaDataTypeSpecRow m_Row;
		TypeElement m_Signature;
		TypeInfo m_Owner;
		IMethodInfo m_MethodOwner;
		/// <summary>
		/// Owner and method owner start out null. Callers such as EventInfo.Type and
		/// TypeDefInfo.GetOwnedType set the owner after construction, and GetGenericParameter reads
		/// both at call time.
		/// </summary>
		public TypeSpecInfo(MetaDataScope scope, uint token, ModuleInfo module) : base(scope, token, module) {
			m_Row = (MetaDataTypeSpecRow)Scope.FindRowByToken(token);
		}
		internal void SetOwner(TypeInfo owner) {
			m_Owner = owner;
		}
		internal void SetMethodOwner(IMethodInfo methodOwner) {
			m_MethodOwner = methodOwner;
		}
		internal TypeInfo Owner { get { return m_Owner; } }
		internal IMethodInfo MethodOwner { get { return m_MethodOwner; } }
		internal TypeElement Signature {
			get {
				if (m_Signature == null) {
					// The blob is parsed once, with this spec as context. The parser is released
					// even if ReadTypeSpec throws, and then the next access parses again.
					SignatureParser parser = SignatureParser.New(m_Row.Blob);
					try {
						m_Signature = parser.ReadTypeSpec(this);
					} finally {
						SignatureParser.Release(parser);
					}
				}
				return m_Signature;
			}
		}
		/// <summary>
		/// Type variables of the spec stand for the owner's parameters, then the method owner's.
		/// </summary>
		public override ITypeInfo GetGenericParameter(int index) {
			// The owner type wins whenever it is a resolver; the method owner is consulted only
			// when the owner is not one, for example when no owner was set. With neither, the
			// result is null.
			IGenericResolver resolver = m_Owner as IGenericResolver;
			if (resolver == null)
				resolver = m_MethodOwner as IGenericResolver;
			return resolver == null ? null : resolver.GetGenericParameter(index);
		}
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			((IDisplayableItem)Signature).BuildDisplayText(builder, options);
		}
		/// <summary>
		/// Every remaining member forwards to the parsed signature, so the first of them to be
		/// called triggers the parse.
		/// </summary>
		public override string Name { get { return Signature.Name; } }
		public override string Namespace { get { return Signature.Namespace; } }
		public override string FullName { get { return Signature.FullName; } }
		public override string FullyQualifiedName { get { return Signature.FullyQualifiedName; } }
		public override ITypeInfo Resolve() { return Signature.Resolve(); }
		public override ITypeInfo[] GetInterfaces() { return Signature.GetInterfaces(); }
		public override bool IsSubclassOf(string typeName) { return Signature.IsSubclassOf(typeName); }
		public override ICustomAttributeInfo[] GetCustomAttributes(bool inherited) { return Signature.GetCustomAttributes(inherited); }
		public override ITypeInfo BaseType { get { return Signature.BaseType; } }
		public override ITypeInfo[] Interfaces { get { return Signature.Interfaces; } }
		public override bool IsNested { get { return Signature.IsNested; } }
		public override ITypeInfo ParentType { get { return Signature.ParentType; } }
		public override string NestedName { get { return Signature.NestedName; } }
		public override Visibility Visibility { get { return Signature.Visibility; } }
		public override bool IsArray { get { return Signature.IsArray; } }
		public override bool IsByRef { get { return Signature.IsByRef; } }
		public override bool IsPointer { get { return Signature.IsPointer; } }
		public override bool HasElementType { get { return Signature.HasElementType; } }
		public override ITypeInfo ElementType { get { return Signature.ElementType; } }
		public override bool IsClass { get { return Signature.IsClass; } }
		public override bool IsDelegate { get { return Signature.IsDelegate; } }
		public override bool IsEnum { get { return Signature.IsEnum; } }
		public override bool IsInterface { get { return Signature.IsInterface; } }
		public override bool IsValueType { get { return Signature.IsValueType; } }
		public override bool IsAbstract { get { return Signature.IsAbstract; } }
		public override bool IsSealed { get { return Signature.IsSealed; } }
		public override IFieldInfo[] Fields { get { return Signature.Fields; } }
		public override IMethodInfo[] Methods { get { return Signature.Methods; } }
		public override IPropertyInfo[] Properties { get { return Signature.Properties; } }
		public override IEventInfo[] Events { get { return Signature.Events; } }
		public override bool IsGenericParameter { get { return Signature.IsGenericParameter; } }
		public override int GenericParameterIndex { get { return Signature.GenericParameterIndex; } }
		public override bool IsUnresolved { get { return Signature.IsUnresolved; } }
		public override ITypeInfo GenericDefinition { get { return Signature.GenericDefinition; } }
		public override bool IsGeneric { get { return Signature.IsGeneric; } }
		public override bool IsGenericDefinition { get { return Signature.IsGenericDefinition; } }
		public override bool HasGenericParameters { get { return Signature.HasGenericParameters; } }
		public override ITypeInfo[] GenericArguments { get { return Signature.GenericArguments; } }
	}
}
