/*
 * Wraps metadata rows for fields, properties, events, parameters, custom attributes and module
 * references in info objects that report names, flags, types and attributes. Each constructor
 * casts its row to the expected row class and sets the row's ParentInfo to itself, so code that
 * walks rows can find the wrapper again. Field and property signatures are parsed from the row
 * blob on first access and then cached. Property and event accessors are found by taking a method
 * token from the row's semantics and looking it up among the declaring type's methods. Attribute
 * lists are built from token lists through the module, and attribute arguments are decoded once,
 * when first asked for.
 */
using System;
using System.Collections.Generic;
using System.Text;
using DevExpress.ZenmeRix.MetaData.Internal.Rows;
using DevExpress.ZenmeRix.MetaData.Internal.Signatures;
using DevExpress.ZenmeRix.MetaData.Helpers;
using DevExpress.ZenmeRix.MetaData.Internal;
using DevExpress.ZenmeRix.MetaData.Interop;
using DevExpress.ZenmeRix.MetaData.Signatures;

namespace DevExpress.ZenmeRix.MetaData.Internal.Info {
	/// <summary>
	/// A field of a type, backed by its Field row; the type, flags and constant come from the row
	/// and from the scope.
	/// </summary>
	internal class FieldInfo : MemberInfo, IFieldInfo {
		MetaDataFieldRow m_Row;
		FieldSig m_Signature;
		/// <summary>
		/// Attaching itself as the row's ParentInfo lets TypeDefInfo.Fields return this instance
		/// through row.ParentInfo instead of building a second wrapper for the same row.
		/// </summary>
		public FieldInfo(MetaDataScope scope, MetaDataTableRow row, TypeInfo type) : base(scope, row, type) {
			m_Row = (MetaDataFieldRow)row;
			m_Row.ParentInfo = this;
		}
		/// <summary>
		/// The clone shares the row but has another declaring type. Its constructor reassigns
		/// ParentInfo, so afterwards the row points at the clone.
		/// </summary>
		internal override MemberInfo Clone(TypeInfo type) {
			return new FieldInfo(Scope, m_Row, type);
		}
		protected override IList<uint> GetCustomAttributes() {
			return m_Row.CustomAttributes;
		}
		internal FieldSig Signature {
			get {
				// The blob is parsed only on first access. The parser is handed back in the
				// finally block even when ReadFieldSig throws; in that case m_Signature stays null
				// and the next access parses again.
				if (m_Signature == null) {
					SignatureParser parser = SignatureParser.New(m_Row.Blob);
					try {
						m_Signature = parser.ReadFieldSig(this);
					} finally {
						SignatureParser.Release(parser);
					}
				}
				return m_Signature;
			}
		}
		IFieldSignature IFieldInfo.Signature { get { return Signature; } }
		public override string Name { get { return m_Row.Name; } }
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(Name);
			builder.Append(" : ");
			((IDisplayableItem)Signature).BuildDisplayText(builder, options);
		}
		public ITypeInfo Type { get { return Signature.Type; } }
		public Visibility Visibility { get { return CorMethodAttr.GetVisibility(m_Row.Flags); } }
		public bool IsStatic { get { return CorFieldAttr.IsFdStatic(m_Row.Flags); } }
		public bool IsInitOnly { get { return CorFieldAttr.IsFdInitOnly(m_Row.Flags); } }
		public bool IsLiteral { get { return CorFieldAttr.IsFdLiteral(m_Row.Flags); } }
		/// <summary>
		/// A literal field is a compile-time constant, so the two properties always agree.
		/// </summary>
		public bool IsConst { get { return IsLiteral; } }
		/// <summary>
		/// The constant of a literal field, read from its Constant row when the scope loaded.
		/// </summary>
		public object Value {
			get {
				object value;
				// A field without a stored constant, including any non-literal field, reads as
				// null, and so does a literal whose constant is null.
				return Scope.TryGetConstantFieldValue(m_Row.ID, out value) ? value : null;
			}
		}
		/// <summary>
		/// Checks the field's own attributes by the attribute's full type name, without looking at
		/// any other member.
		/// </summary>
		public override bool IsDynamic { get { return IsDefined(STR_SystemRuntimeCompilerServicesDynamicAttribute, false); } }
	}

	/// <summary>
	/// A property of a type, backed by its Property row. Its accessors are methods of the declaring
	/// type, picked out by method-semantics entries.
	/// </summary>
	internal class PropertyInfo : MemberInfo, IPropertyInfo {
		MetaDataPropertyRow m_Row;
		PropertySig m_Signature;
		public PropertyInfo(MetaDataScope scope, MetaDataTableRow row, TypeInfo type) : base(scope, row, type) {
			m_Row = (MetaDataPropertyRow)row;
			m_Row.ParentInfo = this;
		}
		internal override MemberInfo Clone(TypeInfo type) {
			return new PropertyInfo(Scope, m_Row, type);
		}
		protected override IList<uint> GetCustomAttributes() {
			return m_Row.CustomAttributes;
		}
		internal PropertySig Signature {
			get {
				// Parsed lazily in the same way as the field signature. It is retried on the next
				// access if parsing throws.
				if (m_Signature == null) {
					SignatureParser parser = SignatureParser.New(m_Row.Blob);
					try {
						m_Signature = parser.ReadPropertySig(this);
					} finally {
						SignatureParser.Release(parser);
					}
				}
				return m_Signature;
			}
		}
		IMetaDataSignature IPropertyInfo.Signature { get { return Signature; } }
		/// <summary>
		/// A zero token means the row lists no method with these semantics. Without a declaring
		/// type there is nothing to search, and a token the type does not list also gives null.
		/// </summary>
		IMethodInfo GetAccessor(uint semantics) {
			uint token = m_Row.GetMethod(semantics);
			if (token == 0 || ParentType == null)
				return null;
			return ParentType.GetMethod(token);
		}
		public override string Name { get { return m_Row.Name; } }
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(Name);
			builder.Append(" : ");
			((IDisplayableItem)Signature).BuildDisplayText(builder, options);
		}
		public ITypeInfo Type { get { return Signature.Type; } }
		public IMethodInfo GetMethod { get { return GetAccessor(CorMethodSemanticsAttr.msGetter); } }
		public IMethodInfo SetMethod { get { return GetAccessor(CorMethodSemanticsAttr.msSetter); } }
		/// <summary>
		/// CanRead and CanWrite resolve the accessor again on every call; nothing is cached.
		/// </summary>
		public bool CanRead { get { return GetMethod != null; } }
		public bool CanWrite { get { return SetMethod != null; } }
		public bool IsStatic {
			get {
				// The getter decides, with the setter used only when there is no getter. A
				// property with neither accessor reads as non-static.
				IMethodInfo accessor = GetMethod ?? SetMethod;
				return accessor != null && accessor.IsStatic;
			}
		}
		public IParameterInfo[] Parameters {
			get {
				// The property signature fixes the count, e.g. 1 for an indexer this[int].
				IParameterSignature[] signatures = Signature.Parameters;
				IParameterInfo[] result = new IParameterInfo[signatures.Length];
				IMethodInfo getter = GetMethod;
				for (int i = 0; i < signatures.Length; i++) {
					// Where the getter has a parameter at the same index, its ParameterInfo (with
					// Param row name and flags) is reused. Otherwise a rowless ParameterInfo is
					// made, whose name is empty and Position is -1. For a setter-only indexer,
					// getter is null, so every entry is rowless and its Method is null.
					if (getter != null && i < getter.Parameters.Length)
						result[i] = getter.Parameters[i];
					else
						result[i] = new ParameterInfo(Scope, getter, signatures[i]);
				}
				return result;
			}
		}
		public override bool IsDynamic { get { return IsDefined(STR_SystemRuntimeCompilerServicesDynamicAttribute, false); } }
	}

	/// <summary>
	/// An event of a type, backed by its Event row. Its add, remove and fire methods are found like
	/// property accessors.
	/// </summary>
	internal class EventInfo : MemberInfo, IEventInfo {
		MetaDataEventRow m_Row;
		public EventInfo(MetaDataScope scope, MetaDataTableRow row, TypeInfo type) : base(scope, row, type) {
			m_Row = (MetaDataEventRow)row;
			m_Row.ParentInfo = this;
		}
		internal override MemberInfo Clone(TypeInfo type) {
			return new EventInfo(Scope, m_Row, type);
		}
		protected override IList<uint> GetCustomAttributes() {
			return m_Row.CustomAttributes;
		}
		IMethodInfo GetAccessor(uint semantics) {
			uint token = m_Row.GetMethod(semantics);
			if (token == 0 || ParentType == null)
				return null;
			return ParentType.GetMethod(token);
		}
		public override string Name { get { return m_Row.Name; } }
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(Name);
			// An event row with no type token prints as its name alone.
			if (Type != null) {
				builder.Append(" : ");
				Type.BuildDisplayText(builder, options);
			}
		}
		public ITypeInfo Type {
			get {
				// A zero row id in EventType means the row names no type.
				if (MetaDataToken.RidFromToken(m_Row.EventType) == 0)
					return null;
				// A new TypeInfo is built on every access, except that TypeDef tokens come from
				// the module when there is one. A TypeSpec gets the declaring type as owner so
				// that type variables in it map to that type's generic parameters.
				TypeInfo type = TypeInfo.New(Scope, m_Row.EventType, Module);
				TypeSpecInfo spec = type as TypeSpecInfo;
				if (spec != null)
					spec.SetOwner(ParentType);
				return type;
			}
		}
		public IMethodInfo AddMethod { get { return GetAccessor(CorMethodSemanticsAttr.msAddOn); } }
		public IMethodInfo RemoveMethod { get { return GetAccessor(CorMethodSemanticsAttr.msRemoveOn); } }
		public IMethodInfo FireMethod { get { return GetAccessor(CorMethodSemanticsAttr.msFire); } }
		public bool IsStatic {
			get {
				// Only the add and remove accessors are consulted; FireMethod never affects
				// IsStatic.
				IMethodInfo accessor = AddMethod ?? RemoveMethod;
				return accessor != null && accessor.IsStatic;
			}
		}
	}

	/// <summary>
	/// A parameter: its type from the method signature, its name, flags and default from the Param
	/// row, when the method has one for it.
	/// </summary>
	internal class ParameterInfo : BaseInfo, IParameterInfo {
		const string STR_ParamArrayAttribute = "System.ParamArrayAttribute";
		const string STR_DynamicAttribute = "System.Runtime.CompilerServices.DynamicAttribute";
		IMethodInfo m_Method;
		IParameterSignature m_Signature;
		MetaDataParamRow m_Row;
		/// <summary>
		/// Token 0 is passed to the base because the Param row is attached afterwards through
		/// SetParamToken. Until then the name is empty, the flags are 0, Position is -1 and there
		/// are no attributes.
		/// </summary>
		public ParameterInfo(MetaDataScope scope, IMethodInfo method, IParameterSignature signature) : base(scope, 0) {
			m_Method = method;
			m_Signature = signature;
		}
		internal void SetParamToken(uint token) {
			// If the token does not lead to a Param row, m_Row becomes null and the parameter
			// falls back to the rowless defaults.
			m_Row = Scope.FindRowByToken(token) as MetaDataParamRow;
			if (m_Row != null)
				m_Row.ParentInfo = this;
		}
		public override string Name { get { return m_Row != null ? m_Row.Name : string.Empty; } }
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			if (Type != null)
				Type.BuildDisplayText(builder, options);
			if (!string.IsNullOrEmpty(Name)) {
				builder.Append(' ');
				builder.Append(Name);
			}
		}
		uint Flags { get { return m_Row != null ? m_Row.Flags : 0; } }
		public ITypeInfo Type { get { return m_Signature == null ? null : m_Signature.Type; } }
		public IMethodInfo Method { get { return m_Method; } }
		/// <summary>
		/// Sequence numbers method parameters from 1, so Sequence 1 gives Position 0. Sequence 0
		/// and a missing row both give -1.
		/// </summary>
		public int Position { get { return m_Row != null ? (int)m_Row.Sequence - 1 : -1; } }
		public bool IsIn { get { return (Flags & CorParamAttr.pdIn) != 0; } }
		public bool IsOut { get { return (Flags & CorParamAttr.pdOut) != 0; } }
		public bool IsOptional { get { return (Flags & CorParamAttr.pdOptional) != 0; } }
		public bool HasDefaultValue { get { return (Flags & CorParamAttr.pdHasDefault) != 0; } }
		public object Value {
			get {
				object value;
				// The row check comes first because the constant lookup is keyed by the row's ID.
				return m_Row != null && Scope.TryGetOptionalParameterValue(m_Row.ID, out value) ? value : null;
			}
		}
		public bool IsParamArray { get { return IsDefined(STR_ParamArrayAttribute, false); } }
		public bool IsDynamic { get { return IsDefined(STR_DynamicAttribute, false); } }
		/// <summary>
		/// The inherited flag is ignored; only attributes attached directly to the Param row are
		/// returned.
		/// </summary>
		public ICustomAttributeInfo[] GetCustomAttributes(bool inherited) {
			if (m_Row == null)
				return MemoryHelper.EmptyCustomAttributeArray;
			return CustomAttributeInfo.GetCustomAttributes(Scope.Module, m_Row.CustomAttributes);
		}
		public bool IsDefined(string attribute, bool inherited) {
			return CustomAttributeInfo.IsDefined(GetCustomAttributes(inherited), attribute);
		}
	}

	/// <summary>
	/// One custom attribute: its target (Parent), constructor and type, and its arguments decoded
	/// from the value blob with the constructor's signature.
	/// </summary>
	internal class CustomAttributeInfo : ModuleItem, ICustomAttributeInfo {
		MetaDataCustomAttributeRow m_Row;
		CustomAttributeArgument[] m_FixedArguments;
		CustomAttributeArgument[] m_NamedArguments;
		bool m_ArgumentsLoaded;
		/// <summary>
		/// The cast throws if the token does not lead to a CustomAttribute row.
		/// </summary>
		public CustomAttributeInfo(MetaDataScope scope, uint token) : base(scope, token, scope.Module) {
			m_Row = (MetaDataCustomAttributeRow)Scope.FindRowByToken(token);
			m_Row.ParentInfo = this;
		}
		internal static ICustomAttributeInfo[] GetCustomAttributes(ModuleInfo module, IList<uint> tokens) {
			// A null module and a null or empty token list all give the shared empty array.
			if (module == null || tokens == null || tokens.Count == 0)
				return MemoryHelper.EmptyCustomAttributeArray;
			List<ICustomAttributeInfo> result = new List<ICustomAttributeInfo>();
			foreach (uint token in tokens) {
				// Tokens the module cannot map to an attribute are skipped, so the result may be
				// shorter than the token list. The order follows the tokens.
				CustomAttributeInfo info = module.GetCustomAttribute(token);
				if (info != null)
					result.Add(info);
			}
			return result.ToArray();
		}
		internal static bool IsDefined(ICustomAttributeInfo[] attributes, string attribute) {
			if (attributes == null)
				return false;
			foreach (ICustomAttributeInfo info in attributes)
				if (info.Name == attribute)
					return true;
			return false;
		}
		/// <summary>
		/// The type that declares the attribute's constructor.
		/// </summary>
		internal static TypeInfo GetCustomAttributeType(MetaDataCustomAttributeRow owner, MetaDataScope scope) {
			// The Type column holds the attribute constructor: a MethodDef gives its declaring
			// type, and a MemberRef gives its Parent. Anything that is not a TypeInfo yields null,
			// and then Name becomes empty.
			IMetaDataInfo constructor = MetaDataResolver.GetInfo(scope, owner.Type, null);
			IMethodInfo method = constructor as IMethodInfo;
			if (method != null)
				return method.ParentType as TypeInfo;
			IMemberRefInfo memberRef = constructor as IMemberRefInfo;
			if (memberRef != null)
				return memberRef.Parent as TypeInfo;
			return null;
		}
		void LoadArguments() {
			// The flag is set before any early return, so a missing or short blob, or a missing
			// constructor signature, is not retried on later reads.
			m_ArgumentsLoaded = true;
			byte[] blob = m_Row.Blob;
			MethodSig signature = ConstructorSignature;
			// ECMA-335 starts every custom attribute value blob with a two-byte prolog, so a
			// shorter blob cannot hold arguments.
			if (blob == null || blob.Length < 2 || signature == null)
				return;
			SignatureParser parser = SignatureParser.New(blob);
			try {
				m_FixedArguments = parser.ReadCustomAttributeArguments(signature);
				// Named arguments are read only when the fixed ones parsed and bytes remain after
				// them.
				if (m_FixedArguments != null && !parser.AtEndOfSignature)
					m_NamedArguments = parser.ReadCustomAttributeNamedArguments(m_Row);
			} finally {
				SignatureParser.Release(parser);
			}
		}
		MethodSig ConstructorSignature {
			get {
				IMetaDataInfo constructor = MetaDataResolver.GetInfo(Scope, m_Row.Type, null);
				// Unlike GetCustomAttributeType, this tests the concrete MethodInfo and
				// MemberRefInfo classes, because only they expose the parsed MethodSig.
				MethodInfo method = constructor as MethodInfo;
				if (method != null)
					return method.Signature;
				MemberRefInfo memberRef = constructor as MemberRefInfo;
				if (memberRef != null)
					return memberRef.Signature as MethodSig;
				return null;
			}
		}
		public IMetaDataInfo Parent { get { return MetaDataResolver.GetInfo(Scope, m_Row.Parent, null); } }
		public IMethodInfo Method {
			get {
				IMetaDataInfo constructor = MetaDataResolver.GetInfo(Scope, m_Row.Type, null);
				IMemberRefInfo memberRef = constructor as IMemberRefInfo;
				// A MemberRef is followed to the member it refers to. The result is null when that
				// member is not a method.
				if (memberRef != null)
					return memberRef.GetMemberInfo() as IMethodInfo;
				return constructor as IMethodInfo;
			}
		}
		public ITypeInfo Type { get { return GetCustomAttributeType(m_Row, Scope); } }
		public override string Name {
			get {
				// IsDefined compares against this name, so an attribute whose type cannot be found
				// never matches.
				ITypeInfo type = Type;
				return type == null ? string.Empty : type.FullName;
			}
		}
		/// <summary>
		/// The fixed arguments, then the named ones (whose Info names the field or property).
		/// </summary>
		public CustomAttributeArgument[] Arguments {
			get {
				if (!m_ArgumentsLoaded)
					LoadArguments();
				// Null means the fixed arguments could not be read, and then any named ones are
				// not returned here either.
				if (m_FixedArguments == null)
					return null;
				// With no named arguments the cached array itself is returned. Otherwise a new
				// array is built on each call; for example, 2 fixed and 1 named argument give a
				// 3-element array.
				if (m_NamedArguments == null || m_NamedArguments.Length == 0)
					return m_FixedArguments;
				List<CustomAttributeArgument> result = new List<CustomAttributeArgument>(m_FixedArguments);
				result.AddRange(m_NamedArguments);
				return result.ToArray();
			}
		}
		public CustomAttributeArgument[] NamedArguments {
			get {
				if (!m_ArgumentsLoaded)
					LoadArguments();
				// Null when the blob had nothing after the fixed arguments or they failed to
				// parse.
				return m_NamedArguments;
			}
		}
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			ITypeInfo type = Type;
			if (type != null)
				type.BuildDisplayText(builder, options);
		}
	}

	/// <summary>
	/// A ModuleRef row, shown by its name alone.
	/// </summary>
	internal class ModuleReferenceInfo : ModuleItem, IModuleReferenceInfo {
		MetaDataModuleRefRow m_Row;
		public ModuleReferenceInfo(MetaDataScope scope, uint token, ModuleInfo module) : base(scope, token, module) {
			m_Row = (MetaDataModuleRefRow)Scope.FindRowByToken(token);
			m_Row.ParentInfo = this;
		}
		public override string Name { get { return m_Row.Name; } }
		public override void BuildDisplayText(StringBuilder builder, DisplayTextOptions options) {
			builder.Append(Name);
		}
	}
}
