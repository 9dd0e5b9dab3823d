/*
 * Converts read-only metadata descriptions of types, members, parameters and attributes into a
 * lightweight source-model element tree, such as classes, methods, fields and type references. The
 * shared logic decides what to build from the metadata flags; concrete subclasses supply every
 * node through the abstract Create* factories and can adjust results through the PostProcess*
 * hooks. The public Build* entry points build each type, attach it to any parent types it is
 * nested in and place the top element under its namespace inside a caller-owned collector.
 * BuildTypeChildren later fills a type with projected members, its own members and its nested
 * types. Names pass through an optional shared string storage, and a type projection can hide or
 * replace types and members.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
namespace DevExpress.SolriNex.StructuralParser {
	abstract class MetaDataConverterBase {
		/// <summary>
		/// Name of the hidden instance field that holds an enum's underlying value in .NET
		/// metadata; IsHiddenEnumElement drops any enum field with this name.
		/// </summary>
		const string STR_EnumValue = "value__";
		const string STR_Separator = ".";
		/// <summary>
		/// Full name compared by IsVoidType to pick a procedure over a function; NewDelegate also
		/// uses it as the default return type.
		/// </summary>
		const string STR_SystemVoid = "System.Void";
		/// <summary>
		/// Optional pool used by Intern so repeated names share one string instance; null when the
		/// parameterless constructor is used.
		/// </summary>
		GlobalStringStorage _Strings;
		/// <summary>
		/// Set to a new DefaultLiteMetaTypeProjection in the constructor. Each use still checks it
		/// for null: it renames types in GetTypeRefName, skips projected types in BuildType, and
		/// supplies extra members and a member filter in BuildTypeChildren.
		/// </summary>
		IMetaDataTypeProjection _TypeProjection;
		protected internal abstract IMethodElement CreateGetter(string name, ITypeReferenceExpression type);
		protected internal abstract IMethodElement CreateSetter(string name);
		protected abstract IMethodElement CreateEventAdd(string name);
		protected abstract IMethodElement CreateEventRemove(string name);
		protected abstract IMethodElement CreateConstructor(string name);
		protected internal abstract IMethodElement CreateProcedure(string name);
		protected internal abstract IMethodElement CreateFunction(string name, ITypeReferenceExpression type);
		protected abstract IMethodElement CreateDestructor(string name);
		protected abstract IDelegateElement CreateDelegate(string name, ITypeReferenceExpression type);
		protected abstract ITypeParameter CreateTypeParameter(string name);
		protected abstract IEnumerationElement CreateEnumeration(string name);
		protected abstract IInterfaceElement CreateInterface(string name);
		protected abstract IClassElement CreateClass(string name);
		protected abstract IModuleElement CreateModule(string name);
		protected abstract IStructElement CreateStruct(string name);
		protected abstract IEnumElement CreateEnumElement(string name, IPrimitiveExpression value);
		protected abstract IFieldElement CreateField(string name, ITypeReferenceExpression type, bool isConst, object value);
		protected abstract IEventElement CreateEvent(string name, ITypeReferenceExpression type);
		protected internal abstract IPropertyElement CreateProperty(string name, ITypeReferenceExpression type, bool isIndexer);
		protected internal abstract IParameterElement CreateParameter(string name, ITypeReferenceExpression type);
		protected abstract IParameterElement CreateOptionalParameter(string name, ITypeReferenceExpression type, IExpression expression);
		protected abstract IAttributeElement CreateAttribute(string name, ITypeReferenceExpression typeRef, AttributeTargetType targetType);
		protected internal abstract ITypeReferenceExpression CreateSimpleTypeReferenceExpression(string name);
		protected internal abstract ITypeReferenceExpression CreateSimpleGenericTypeReferenceExpression(string name, ITypeReferenceExpressionCollection typeArguments);
		protected abstract ITypeReferenceExpression CreateQualifiedTypeReferenceExpression(string name, ITypeReferenceExpression source);
		protected abstract ITypeReferenceExpression CreateQualifiedGenericTypeReferenceExpression(string name, ITypeReferenceExpression source, ITypeReferenceExpressionCollection typeArguments);
		protected internal abstract ITypeReferenceExpression CreateArrayTypeReferenceExpression(ITypeReferenceExpression type, ushort rank);
		protected abstract IElementReferenceExpression CreateElementReferenceExpression(string name);
		protected abstract IQualifiedElementReferenceExpression CreateQualifiedElementReferenceExpression(IFieldInfo field);
		protected abstract IAssignmentExpression CreateAssignmentExpression(IExpression leftSide, IExpression rightSide);
		protected abstract ITypeReferenceExpression CreateDynamicTypeReference();
		protected abstract NodeList CreateTypeReferenceExpressionCollection();
		protected abstract ITypeReferenceExpression CreatePointerTypeReferenceExpression(ITypeReferenceExpression baseType);
		protected abstract void PostProcessTypeReferenceExpression(ITypeReferenceExpression typeReference, ITypeInfo typeInfo);
		protected abstract void PostProcessAttribute(IAttributeElement attribute, ICustomAttributeInfo attributeInfo);
		protected abstract void PostProcessElementReferenceExpression(IElementReferenceExpression elementReference, IMetaDataInfo info);
		protected abstract IPrimitiveExpression CreatePrimitiveExpression(object value);
		protected abstract ITypeParameterConstraint CreateTypeParameterConstraint(ITypeReferenceExpression type);
		protected abstract NodeList CreateTypeParameterCollection();
		protected abstract bool NeedAddPrimaryAncestor(IElement element, ITypeInfo baseType);
		/// <summary>
		/// Chains to the storage constructor with null, so Intern returns every name unchanged.
		/// </summary>
		public MetaDataConverterBase()
			: this(null) {
		}
		public MetaDataConverterBase(GlobalStringStorage storage) {
			_Strings = storage;
			_TypeProjection = new DefaultLiteMetaTypeProjection();
		}
		/// <summary>
		/// Returns the pooled instance when a storage was supplied, otherwise the same string.
		/// Every name that reaches a factory goes through here.
		/// </summary>
		string Intern(string s) {
			if (_Strings == null)
				return s;
			return _Strings.InternString(s);
		}
		/// <summary>
		/// Short name used for declarations. It strips the by-ref suffix and anything
		/// RemoveSignaturePart removes, so a by-ref parameter type still yields its plain name.
		/// </summary>
		string GetName(ITypeInfo typeInfo) {
			if (typeInfo == null)
				return string.Empty;
			string result = MetaDataUtils.RemoveByRefSuffix(typeInfo.Name);
			result = SourceModelUtils.RemoveSignaturePart(result);
			return Intern(result);
		}
		/// <summary>
		/// Name used in type references. For a constructed generic it takes the generic
		/// definition's full name rather than the constructed one, falls back to the short Name
		/// when no full name exists, and lets the type projection substitute a projected name
		/// before the by-ref and signature parts are removed.
		/// </summary>
		string GetTypeRefName(ITypeInfo typeInfo) {
			if (typeInfo == null)
				return string.Empty;
			string result = string.Empty;
			if (typeInfo.IsGeneric && typeInfo.GenericDefinition != null)
				result = typeInfo.GenericDefinition.FullName;
			else
				result = typeInfo.FullName;
			if (string.IsNullOrEmpty(result))
				result = typeInfo.Name;
			if (_TypeProjection != null) {
				string projectedType = _TypeProjection.ProjectType(result);
				if (!string.IsNullOrEmpty(projectedType))
					result = projectedType;
			}
			result = MetaDataUtils.RemoveByRefSuffix(result);
			result = SourceModelUtils.RemoveSignaturePart(result);
			return Intern(result);
		}
		string GetName(IMemberInfo memberInfo) {
			if (memberInfo == null)
				return string.Empty;
			string result = memberInfo.Name;
			result = SourceModelUtils.RemoveSignaturePart(result);
			return Intern(result);
		}
		/// <summary>
		/// Returns an empty string for null or empty input, so callers never get null back.
		/// </summary>
		string GetSimpleTypeName(string typeName) {
			if (typeName == null || typeName == string.Empty)
				return string.Empty;
			typeName = MetaDataUtils.RemoveByRefSuffix(typeName);
			return Intern(typeName);
		}
		/// <summary>
		/// Flattens an array or element-type chain from the outside in, leaving out by-ref
		/// wrappers. For a jagged int array of arrays, the list becomes the outer array, then the
		/// inner array, then int, with the element type last.
		/// </summary>
		void GetTypeInfoList(ArrayList types, ITypeInfo typeInfo) {
			if (!typeInfo.IsByRef)
				types.Add(typeInfo);
			if (!typeInfo.HasElementType || typeInfo.ElementType == null)
				return;
			GetTypeInfoList(types, typeInfo.ElementType);
		}
		/// <summary>
		/// Maps metadata variance to the model's direction: covariant becomes Out, contravariant
		/// becomes In, and anything else, including a non-generic-parameter info (null after the
		/// cast), becomes None.
		/// </summary>
		TypeParameterDirection GetTypeParameterDirection(IGenericParamInfo info) {
			if (info == null)
				return TypeParameterDirection.None;
			switch (info.TypeParameterDirection) {
				case DevExpress.ZenmeRix.MetaData.TypeParameterDirection.Covariant:
					return TypeParameterDirection.Out;
				case DevExpress.ZenmeRix.MetaData.TypeParameterDirection.Contravariant:
					return TypeParameterDirection.In;
				default:
					return TypeParameterDirection.None;
			}
		}
		LiteMetaDataNamespaceElement CreateNamespace(string name) {
			return new LiteMetaDataNamespaceElement(name);
		}
		/// <summary>
		/// Constructors take the declaring type's short name instead of the metadata method name. A
		/// null or System.Void return type gives a procedure; any other return type gives a
		/// function whose return reference honours the dynamic flag.
		/// </summary>
		IMethodElement CreateMethod(IMethodInfo method) {
			if (method == null)
				return null;
			string name = GetName(method);
			ITypeInfo parentTypeInfo = method.ParentType;
			if (method.IsConstructor && parentTypeInfo != null)
				name = GetName(parentTypeInfo);
			if (method.IsConstructor)
				return CreateConstructor(name);
			ITypeInfo returnType = method.ReturnType;
			if (returnType == null || IsVoidType(returnType))
				return CreateProcedure(name);
			ITypeReferenceExpression returnTypeReference = NewTypeReference(returnType, method.IsDynamic);
			return CreateFunction(name, returnTypeReference);
		}
		/// <summary>
		/// The factory builds the reference from the raw Name, and the subclass hook then gets the
		/// full metadata info to resolve or decorate it.
		/// </summary>
		IElementReferenceExpression CreateElementReferenceExpression(IMetaDataInfo info) {
			if (info == null)
				return null;
			IElementReferenceExpression result = CreateElementReferenceExpression(info.Name);
			PostProcessElementReferenceExpression(result, info);
			return result;
		}
		/// <summary>
		/// Counts dimensions from the type name: one plus the number of commas after the last '['.
		/// For example "Int32[,,]" gives 3. Null, empty or bracketless names give 1.
		/// </summary>
		ushort GetArrayRank(ITypeInfo type) {
			if (type == null)
				return 1;
			string typeName = type.Name;
			if (typeName == null || typeName.Length == 0)
				return 1;
			int index = typeName.LastIndexOf("[");
			if (index < 0)
				return 1;
			typeName = typeName.Substring(index);
			ushort res = 1;
			for (int i = 0; i < typeName.Length; ++i) {
				if (typeName[i] == ',')
					++res;
			}
			return res;
		}
		/// <summary>
		/// Expects the list from GetTypeInfoList, whose last entry is the innermost element type. A
		/// single entry is built directly. Otherwise the element type is built first and wrapped
		/// once per remaining entry, taking ranks from entries 0, 1, ... in turn. For example,
		/// three entries X, Y, int give Array(Array(int, rank of X), rank of Y).
		/// </summary>
		ITypeReferenceExpression NewTypeReference(ArrayList types) {
			if (types == null || types.Count == 0)
				return null;
			if (types.Count == 1) {
				ITypeInfo type = (ITypeInfo)types[0];
				return NewTypeReference(type);
			}
			ITypeReferenceExpression newType = null;
			ITypeInfo lastType = (ITypeInfo)types[types.Count - 1];
			newType = NewTypeReference(lastType);
			for (int i = 0; i < types.Count - 1; i++) {
				ushort rank = GetArrayRank((ITypeInfo)types[i]);
				ITypeReferenceExpression result = CreateArrayTypeReferenceExpression(newType, rank);
				newType = result;
			}
			return newType;
		}
		/// <summary>
		/// Matches by simple name only, so any type argument whose Name equals one of the parent
		/// reference's argument names counts as already supplied by the parent.
		/// </summary>
		bool IsArgumentToExclude(string argumentName, ITypeReferenceExpressionCollection argumentsToExclude) {
			if (argumentsToExclude == null || string.IsNullOrEmpty(argumentName))
				return false;
			foreach (ITypeReferenceExpression argument in argumentsToExclude) {
				if (argument.Name == argumentName)
					return true;
			}
			return false;
		}
		/// <summary>
		/// Builds one reference per type, in order. Types whose name matches a type argument of the
		/// given parent reference are skipped, as are types whose reference comes back null. The
		/// collection comes from the subclass factory and is returned through an 'as' cast.
		/// </summary>
		ITypeReferenceExpressionCollection NewTypeReferences(ITypeInfo[] types, ITypeReferenceExpression baseTypeForElementsToExclude) {
			if (types == null)
				return null;
			NodeList result = CreateTypeReferenceExpressionCollection();
			int len = types.Length;
			ITypeReferenceExpressionCollection argumentsToExclude = null;
			if (baseTypeForElementsToExclude != null)
				argumentsToExclude = baseTypeForElementsToExclude.TypeArguments;
			for (int i = 0; i < len; i++) {
				ITypeInfo type = types[i];
				if (!IsArgumentToExclude(type.Name, argumentsToExclude)) {
					ITypeReferenceExpression newType = NewTypeReference(type);
					if (newType != null)
						result.Add(newType);
				}
			}
			return result as ITypeReferenceExpressionCollection;
		}
		/// <summary>
		/// Dynamic members get the dedicated dynamic reference whatever their metadata type is.
		/// </summary>
		ITypeReferenceExpression NewTypeReference(ITypeInfo typeInfo, bool isDynamic) {
			if (isDynamic)
				return CreateDynamicTypeReference();
			return NewTypeReference(typeInfo);
		}
		internal ITypeInfo[] GetGenericArguments(ITypeInfo type) {
			if (type == null)
				return new ITypeInfo[0];
			return GetGenericArguments(type, type.GenericArguments); 
		}
		/// <summary>
		/// Returns only the arguments a nested type declares itself. The parent type's arguments
		/// come first in the combined list, so its count is skipped. For example, an inner type
		/// nested in a one-parameter outer type, whose combined arguments are T and U, gets a
		/// one-element result taken from genericArguments[1]. The passed array must hold at least
		/// as many entries as the type's own GenericArguments.
		/// </summary>
		internal ITypeInfo[] GetGenericArguments(ITypeInfo type, ITypeInfo[] genericArguments) {
			if (type == null)
				return new ITypeInfo[0];
			ITypeInfo[] typeArguments = type.GenericArguments;
			int typeArgumentsLength = typeArguments == null ? 0 : typeArguments.Length;
			ITypeInfo parentType = type.ParentType;
			ITypeInfo[] parentTypeArguments = parentType == null ? null : parentType.GenericArguments;
			int parentTypeArgumentLength = parentTypeArguments == null ? 0 : parentTypeArguments.Length;
			int localTypeArgumentLength = typeArgumentsLength - parentTypeArgumentLength;
			ITypeInfo[] result = new ITypeInfo[localTypeArgumentLength];
			for (int i = 0; i < localTypeArgumentLength; i++) {
				result[i] = genericArguments[parentTypeArgumentLength + i];
			}
			return result;
		}
		internal ITypeReferenceExpression NewTypeReference(ITypeInfo typeInfo) {
			if (typeInfo == null)
				return null;
			return NewTypeReference(typeInfo, typeInfo.GenericArguments);
		}
		/// <summary>
		/// The central type-reference builder, checked in this order: arrays, pointers, plain
		/// non-nested types, then nested or generic types. Nested and generic types build their
		/// parent reference first with the same argument array, then their own arguments. The
		/// result is qualified by the parent when one exists, and generic when arguments remain.
		/// </summary>
		internal ITypeReferenceExpression NewTypeReference(ITypeInfo typeInfo, ITypeInfo[] genericArguments) {
			if (typeInfo == null)
				return null;
			ITypeReferenceExpression typeRef = null;
			try {
				if (typeInfo.IsArray) {
					if (typeInfo.HasElementType) {
						ArrayList types = new ArrayList();
						// Arrays are built from the flattened element chain. An array without an
						// element type yields null.
						GetTypeInfoList(types, typeInfo);
						return NewTypeReference(types);
					}
					return null;
				}
				if (typeInfo.IsPointer) {
					// A pointer reference wraps the reference built from BaseType rather than from
					// an element type.
					ITypeReferenceExpression baseTypeReference = NewTypeReference(typeInfo.BaseType);
					return CreatePointerTypeReferenceExpression(baseTypeReference);
				}
				if (!typeInfo.IsGeneric && !typeInfo.IsNested) {
					// Generic parameters keep their short name such as T. Other plain types use
					// the full reference name from GetTypeRefName.
					if (typeInfo.IsGenericParameter)
						typeRef = CreateSimpleTypeReferenceExpression(GetName(typeInfo));
					else
						typeRef = CreateSimpleTypeReferenceExpression(GetTypeRefName(typeInfo));
					return typeRef;
				}
				// Recursing with the same argument array lets each level of the nesting chain take
				// its own slice via GetGenericArguments. The parent reference is then used to
				// filter out type arguments it already carries.
				ITypeReferenceExpression parent = NewTypeReference(typeInfo.ParentType, genericArguments);
				ITypeReferenceExpressionCollection typeArguments = NewTypeReferences(GetGenericArguments(typeInfo, genericArguments), parent);
				if (typeInfo.IsGeneric && typeArguments != null && typeArguments.Count > 0) {
					if (parent != null)
						typeRef = CreateQualifiedGenericTypeReferenceExpression(GetTypeRefName(typeInfo), parent, typeArguments);
					else
						typeRef = CreateSimpleGenericTypeReferenceExpression(GetTypeRefName(typeInfo), typeArguments);
				}
				else if (parent != null)
					typeRef = CreateQualifiedTypeReferenceExpression(GetName(typeInfo), parent);
				else
					typeRef = CreateSimpleTypeReferenceExpression(GetTypeRefName(typeInfo));
				return typeRef;
			}
			finally {
				// Runs on every exit, including exceptions. typeRef is still null when the array
				// or pointer branch returns, so the hook receives null in those cases.
				PostProcessTypeReferenceExpression(typeRef, typeInfo);
			}
		}
		void SetParameters(LiteMetaDataMethodElement element, LiteParameterElementCollection parameters) {
			if (element == null || parameters == null)
				return;
			element.Parameters = parameters;
		}
		/// <summary>
		/// Adds parameters in declaration order. Parameters that failed to convert were already
		/// dropped by GetParameters.
		/// </summary>
		void SetParameters(IWithParametersModifier element, IParameterInfo[] parameters) {
			if (element == null || parameters == null)
				return;
			IElementCollection parametersCollection = GetParameters(parameters);
			if (parametersCollection == null)
				return;
			foreach (IParameterElement parameter in parametersCollection) {
				element.AddParameter(parameter);
			}
		}
		/// <summary>
		/// Returns null instead of an empty collection when there are no parameters. Entries for
		/// which NewParameter returned null are skipped, so the result can be shorter than the
		/// input.
		/// </summary>
		IElementCollection GetParameters(IParameterInfo[] parameters) {
			if (parameters == null || parameters.Length == 0)
				return null;
			IElementCollection results = new IElementCollection();
			for (int i = 0; i < parameters.Length; i++) {
				IParameterElement param = NewParameter(parameters[i]);
				if (param != null)
					results.Add(param);
			}
			return results;
		}
		/// <summary>
		/// For by-ref types: in plus out is InOut, out alone is Out, and any other by-ref (a ref
		/// parameter) is InOut. Non-by-ref parameters are Params when marked as a param array, else
		/// In.
		/// </summary>
		ArgumentDirection GetParamDirection(IParameterInfo param) {
			if (MetaDataUtils.IsByRefType(param.Type)) {
				if (param.IsIn && param.IsOut)
					return ArgumentDirection.InOut;
				if (param.IsOut)
					return ArgumentDirection.Out;
				return ArgumentDirection.InOut;
			}
			if (param.IsParamArray)
				return ArgumentDirection.Params;
			return ArgumentDirection.In;
		}
		/// <summary>
		/// Types that have an element type, such as void pointers, are never treated as void, so a
		/// method returning one becomes a function.
		/// </summary>
		bool IsVoidType(ITypeInfo type) {
			if (type == null || type.HasElementType)
				return false;
			else
				return type.FullName == STR_SystemVoid;
		}
		IMethodElement NewSetter(IMethodInfo method) {
			IMethodElement result = CreateSetter(method.Name);
			SetMethodDetails(result, method);
			return result;
		}
		/// <summary>
		/// The getter carries the property's return type, honouring the dynamic flag of the
		/// accessor method. Setters and event accessors are created with their name only.
		/// </summary>
		IMethodElement NewGetter(IMethodInfo method) {
			ITypeReferenceExpression returnTypeReference = NewTypeReference(method.ReturnType, method.IsDynamic);
			IMethodElement result = CreateGetter(method.Name, returnTypeReference);
			SetMethodDetails(result, method);
			return result;
		}
		IMethodElement NewEventAdd(IMethodInfo method) {
			IMethodElement result = CreateEventAdd(method.Name);
			SetMethodDetails(result, method);
			return result;
		}
		IMethodElement NewEventRemove(IMethodInfo method) {
			IMethodElement result = CreateEventRemove(method.Name);
			SetMethodDetails(result, method);
			return result;
		}
		/// <summary>
		/// Unlike the accessor builders, this goes through CreateMethod, which chooses between
		/// constructor, procedure and function before the shared details are applied.
		/// </summary>
		IMethodElement NewMethod(IMethodInfo method) {
			IMethodElement result = CreateMethod(method);
			SetMethodDetails(result, method);
			return result;
		}
		/// <summary>
		/// Builds the qualified reference System.Runtime.InteropServices from single segments,
		/// because the attribute factory takes the qualifier separately from the attribute name.
		/// </summary>
		IAttributeElement CreateComImportAttribute() {
			ITypeReferenceExpression system = CreateSimpleTypeReferenceExpression("System");
			ITypeReferenceExpression runtime = CreateQualifiedTypeReferenceExpression("Runtime", system);
			ITypeReferenceExpression services = CreateQualifiedTypeReferenceExpression("InteropServices", runtime);
			return CreateAttribute("ComImportAttribute", services, AttributeTargetType.Unspecified);
		}
		/// <summary>
		/// The first argument is the method's import scope as a primitive expression. The remaining
		/// import arguments follow in their stored order. Arguments are added only when the created
		/// attribute supports them.
		/// </summary>
		IAttributeElement CreateDllImportAttribute(IMethodInfo info) {
			ITypeReferenceExpression system = CreateSimpleTypeReferenceExpression("System");
			ITypeReferenceExpression runtime = CreateQualifiedTypeReferenceExpression("Runtime", system);
			ITypeReferenceExpression services = CreateQualifiedTypeReferenceExpression("InteropServices", runtime);
			IAttributeElement result = CreateAttribute("DllImportAttribute", services, AttributeTargetType.Unspecified);
			IWithArgumentsModifier container = result as IWithArgumentsModifier;
			if (container != null) {
				container.AddArgument(CreatePrimitiveExpression(info.GetImportScope()));
				CustomAttributeArgument[] arguments = info.GetImportAttributeArguments();
				if (arguments != null && arguments.Length > 0) {
					foreach (CustomAttributeArgument argument in arguments) {
						container.AddArgument(CreateAttibuteArgument(argument));
					}
				}
			}
			return result;
		}
		/// <summary>
		/// Qualified under System.Runtime.CompilerServices; its arguments come from the method's
		/// implementation flags.
		/// </summary>
		IAttributeElement CreateMethodImplAttribute(IMethodInfo info) {
			ITypeReferenceExpression system = CreateSimpleTypeReferenceExpression("System");
			ITypeReferenceExpression runtime = CreateQualifiedTypeReferenceExpression("Runtime", system);
			ITypeReferenceExpression compilerServices = CreateQualifiedTypeReferenceExpression("CompilerServices", runtime);
			IAttributeElement result = CreateAttribute("MethodImplAttribute", compilerServices, AttributeTargetType.Unspecified);
			IWithArgumentsModifier container = result as IWithArgumentsModifier;
			if (container != null) {
				CustomAttributeArgument[] arguments = info.GetMethodImplAttributeArguments();
				if (arguments != null && arguments.Length > 0) {
					foreach (CustomAttributeArgument argument in arguments) {
						container.AddArgument(CreateAttibuteArgument(argument));
					}
				}
			}
			return result;
		}
		IAttributeElement CreateSerializableAttribute() {
			ITypeReferenceExpression system = CreateSimpleTypeReferenceExpression("System");
			return CreateAttribute("SerializableAttribute", system, AttributeTargetType.Unspecified);
		}
		/// <summary>
		/// Arguments come from the type's layout information. SetAttributes calls this only for
		/// types that report a struct layout attribute.
		/// </summary>
		IAttributeElement CreateStructLayoutAttribute(ITypeInfo typeInfo) {
			ITypeReferenceExpression system = CreateSimpleTypeReferenceExpression("System");
			ITypeReferenceExpression runtime = CreateQualifiedTypeReferenceExpression("Runtime", system);
			ITypeReferenceExpression services = CreateQualifiedTypeReferenceExpression("InteropServices", runtime);
			IAttributeElement result = CreateAttribute("StructLayoutAttribute", services, AttributeTargetType.Unspecified);
			IWithArgumentsModifier container = result as IWithArgumentsModifier;
			if (container != null) {
				CustomAttributeArgument[] arguments = typeInfo.GetStructLayoutArguments();
				if (arguments != null && arguments.Length > 0) {
					foreach (CustomAttributeArgument argument in arguments) {
						container.AddArgument(CreateAttibuteArgument(argument));
					}
				}
			}
			return result;
		}
		/// <summary>
		/// Applies everything shared by methods and accessors. The cast to the modifier interface
		/// is not null-checked, so every created method element must implement
		/// IMethodElementModifier.
		/// </summary>
		void SetMethodDetails(IMethodElement method, IMethodInfo info) {
			IMethodElementModifier methodModifier = method as IMethodElementModifier;
			LiteMetaDataMethodElement literMethod = method as LiteMetaDataMethodElement;
			if (literMethod != null)
				literMethod.SetExtension(info.IsExtensionMethod);
			if (info.IsStatic) {
				string name = method.Name;
				// Only static methods are checked; a name with the op_ prefix marks an operator,
				// and the two exact names mark implicit and explicit conversions.
				methodModifier.SetIsClassOperator(name != null && name.StartsWith("op_"));
				methodModifier.SetIsImplicitCast(name == "op_Implicit");
				methodModifier.SetIsExplicitCast(name == "op_Explicit");
			}
			// Type parameters are filtered against the declaring type's arguments, so a method on
			// a generic type lists only its own parameters.
			SetTypeParameters(methodModifier, info, info.ParentType);
			SetAccessModifiers(methodModifier, info);
			SetAttributes(methodModifier, info);
			// A platform-invoke method gets a synthesized DllImport attribute, and only otherwise
			// an extern implementation gets MethodImpl. A method never receives both.
			if (info.IsPInvokeImpl)
				methodModifier.AddAttribute(CreateDllImportAttribute(info));
			else
				if (info.IsExternMethodImpl)
					methodModifier.AddAttribute(CreateMethodImplAttribute(info));
			SetParameters(methodModifier, info.Parameters);
		}
		/// <summary>
		/// Moves the attribute sections of an accessor under the given owner element, so attributes
		/// read from a get, set, add or remove method hang from the property or event. Only parents
		/// that are attribute sections are moved.
		/// </summary>
		protected void SetAttributesParent(IElement parent, IHasAttributes element) {
			if (element == null || parent == null)
				return;
			foreach (IAttributeElement attribute in element.Attributes) {
				IElementModifier modifier = attribute.Parent as IElementModifier;
				if (modifier != null && modifier is IAttributeSectionElement)
					modifier.SetParent(parent);
			}
		}
		IPropertyElement NewProperty(IPropertyInfo property) {
			ITypeReferenceExpression returnType = null;
			if (property.Type != null)
				returnType = NewTypeReference(property.Type, property.IsDynamic);
			IMethodElement getMethod = null;
			IMethodElement setMethod = null;
			// An accessor is built only when the property reports it can read or write and the
			// method itself exists.
			if (property.CanRead && (property.GetMethod != null))
				getMethod = NewGetter(property.GetMethod);
			if (property.CanWrite && (property.SetMethod != null))
				setMethod = NewSetter(property.SetMethod);
			IParameterInfo[] prms = property.Parameters;
			// Any index parameters make the property an indexer, and only indexers receive
			// parameters.
			bool isIndexer = (prms != null) && (prms.Length > 0);
			IPropertyElement result = CreateProperty(property.Name, returnType, isIndexer);
			IPropertyElementModifier resultModifier = result as IPropertyElementModifier;
			if (isIndexer)
				SetParameters(resultModifier, prms);
			SetAttributes(resultModifier, property);
			resultModifier.SetGetMethod(getMethod);
			resultModifier.SetSetMethod(setMethod);
			SetAttributesParent(resultModifier as IElement, getMethod);
			SetAttributesParent(resultModifier as IElement, setMethod);
			// Visibility and modifiers come from the getter, or from the setter when there is no
			// getter. The cast result is not null-checked.
			IMethodInfo methodInfo = property.GetMethod == null ? property.SetMethod : property.GetMethod;
			SetAccessModifiers(resultModifier, methodInfo);
			return result;
		}
		/// <summary>
		/// Returns null for a null field. A field without type information gets a null type
		/// reference instead of failing.
		/// </summary>
		IFieldElement NewField(IFieldInfo field) {
			if (field == null)
				return null;
			ITypeReferenceExpression returnType = null;
			if (field.Type != null)
				returnType = NewTypeReference(field.Type, field.IsDynamic);
			IFieldElement result = CreateField(field.Name, returnType, field.IsConst, field.Value);
			IMemberElementModifier resultModifier = result as IMemberElementModifier;
			// Constants are never marked static even though metadata reports them as static,
			// matching how a const is written in source. Init-only fields become readonly.
			SetAccessModifiers(resultModifier, field, field.IsConst);
			SetAttributes(resultModifier, field);
			return result;
		}
		/// <summary>
		/// Private fields and the underlying value field are left out of an enumeration's element
		/// list.
		/// </summary>
		bool IsHiddenEnumElement(IFieldInfo field) {
			return (field.Visibility == Visibility.Private || field.Name == STR_EnumValue);
		}
		/// <summary>
		/// Hidden fields yield null, which BuildMembers then skips. Element visibility is taken
		/// from the field but static is always false.
		/// </summary>
		IEnumElement NewEnumElement(IFieldInfo field) {
			if (IsHiddenEnumElement(field))
				return null;
			IEnumElement result = CreateEnumElement(field.Name, CreatePrimitiveExpression(field.Value));
			IMemberElementModifier resultModifier = result as IMemberElementModifier;
			SetAccessModifiers(resultModifier, field, false);
			SetAttributes(resultModifier, field);
			return result;
		}
		/// <summary>
		/// Optional parameters carry their default value as a primitive expression. Any exception
		/// while converting is swallowed and null is returned, so one bad parameter removes only
		/// itself from the list.
		/// </summary>
		IParameterElement NewParameter(IParameterInfo param) {
			ITypeReferenceExpression type = null;
			try {
				if (param.Type != null)
					type = NewTypeReference(param.Type, param.IsDynamic);
				IParameterElement parameter = null;
				if (!param.IsOptional)
					parameter = CreateParameter(param.Name, type);
				else
					parameter = CreateOptionalParameter(param.Name, type, CreatePrimitiveExpression(param.Value));
				IParameterElementModifier parameterModifier = parameter as IParameterElementModifier;
				if (parameterModifier != null) {
					parameterModifier.SetDirection(GetParamDirection(param));
					SetAttributes(parameterModifier, param);
				}
				return parameter;
			}
			catch {
			}
			return null;
		}
		/// <summary>
		/// Visibility starts as Public. When an add method exists, its modifiers, such as
		/// visibility, static, virtual and abstract, overwrite those defaults before the accessor
		/// is built. The remove method does not affect the event's modifiers.
		/// </summary>
		IEventElement NewEvent(IEventInfo aEvent) {
			ITypeReferenceExpression returnType = NewTypeReference(aEvent.Type);
			IEventElement result = CreateEvent(aEvent.Name, returnType);
			IEventElementModifier resultModifier = result as IEventElementModifier;
			SetAccessModifiers(resultModifier, aEvent);
			IHasAttributesModifier resultContainer = result as IHasAttributesModifier;
			SetAttributes(resultContainer, aEvent);
			IMethodElement addMethod = null;
			IMethodElement removeMethod = null;
			if (aEvent.AddMethod != null) {
				SetAccessModifiers(resultModifier, aEvent.AddMethod);
				addMethod = NewEventAdd(aEvent.AddMethod);
				resultModifier.SetAddMethod(addMethod);
			}
			if (aEvent.RemoveMethod != null) {
				removeMethod = NewEventRemove(aEvent.RemoveMethod);
				resultModifier.SetRemoveMethod(removeMethod);
			}
			SetAttributesParent(resultModifier as IElement, addMethod);
			SetAttributesParent(resultModifier as IElement, removeMethod);
			return result;
		}
		/// <summary>
		/// Maps the five recognised visibilities one to one; any other value, such as a
		/// protected-and-internal combination, gives None.
		/// </summary>
		MemberVisibility GetMemberVisibility(Visibility visibility) {
			MemberVisibility result = MemberVisibility.None;
			if (visibility == Visibility.Private)
				result = MemberVisibility.Private;
			else
				if (visibility == Visibility.Public)
					result = MemberVisibility.Public;
				else
					if (visibility == Visibility.ProtectedOrInternal)
						result = MemberVisibility.ProtectedOrInternal;
					else
						if (visibility == Visibility.Internal)
							result = MemberVisibility.Internal;
						else
							if (visibility == Visibility.Protected)
								result = MemberVisibility.Protected;
			return result;
		}
		/// <summary>
		/// Metadata encodes a static class as abstract plus sealed. Such a type is marked static
		/// and is neither abstract nor sealed; abstract and sealed apply to classes only.
		/// </summary>
		void SetAccessModifiers(IMemberElementModifier element, ITypeInfo type) {
			element.SetVisibility(GetMemberVisibility(type.Visibility));
			element.SetIsAbstract(type.IsAbstract && type.IsClass && !type.IsSealed);
			element.SetIsSealed(type.IsSealed && type.IsClass && !type.IsAbstract);
			element.SetIsStatic(type.IsAbstract && type.IsSealed);
		}
		/// <summary>
		/// Virtual is set only for a non-abstract, non-final, hide-by-sig method that opens a new
		/// slot. Override is set for a virtual, hide-by-sig method that reuses its slot. A sealed
		/// override therefore shows as override but not virtual.
		/// </summary>
		void SetAccessModifiers(IMemberElementModifier element, IMethodInfo method) {
			element.SetVisibility(GetMemberVisibility(method.Visibility));
			element.SetIsAbstract(method.IsAbstract);
			element.SetIsVirtual(!method.IsAbstract && method.IsVirtual && method.IsHideBySig && method.IsNewSlot && !method.IsFinal);
			element.SetIsOverride(method.IsVirtual && method.IsHideBySig && !method.IsNewSlot);
			element.SetIsStatic(method.IsStatic);
			element.SetIsExtern(method.IsExtern);
		}
		void SetAccessModifiers(IMemberElementModifier element, IFieldInfo field, bool isConst) {
			element.SetVisibility(GetMemberVisibility(field.Visibility));
			element.SetIsStatic(field.IsStatic && !isConst);
			element.SetIsReadOnly(field.IsInitOnly);
		}
		/// <summary>
		/// Only sets defaults; NewEvent may overwrite them with the add method's modifiers.
		/// </summary>
		void SetAccessModifiers(IMemberElementModifier element, IEventInfo aEvent) {
			element.SetVisibility(GetMemberVisibility(Visibility.Public));
			element.SetIsStatic(aEvent.IsStatic);
		}
		/// <summary>
		/// Primitive values become literal expressions, and field references become qualified
		/// references to the field. Metadata references and unknown kinds yield null. An argument
		/// with Info is named, so it is returned as an assignment Name = value; a positional
		/// argument is returned as the bare value.
		/// </summary>
		IExpression CreateAttibuteArgument(CustomAttributeArgument argument) {
			if (argument == null)
				return null;
			IExpression exp = null;
			switch (argument.Type) {
				case CustomAttributeArgumentType.Primitive:
					exp = CreatePrimitiveExpression(argument.Value);
					break;
				case CustomAttributeArgumentType.FieldReference:
					exp = CreateQualifiedElementReferenceExpression(argument.Value as IFieldInfo);
					break;
				case CustomAttributeArgumentType.MatadataReference:
					break;
			}
			if (exp == null)
				return null;
			IMetaDataInfo argumentName = argument.Info;
			if (argumentName == null)
				return exp;
			IExpression elementReference = CreateElementReferenceExpression(argumentName);
			return CreateAssignmentExpression(elementReference, exp);
		}
		/// <summary>
		/// Only attributes whose parent is an assembly are marked with the assembly target; all
		/// others stay unspecified.
		/// </summary>
		AttributeTargetType GetAttributeTargetType(ICustomAttributeInfo attributeInfo) {
			if (attributeInfo == null)
				return AttributeTargetType.Unspecified;
			if (attributeInfo.Parent is IAssemblyInfo)
				return AttributeTargetType.Assembly;
			return AttributeTargetType.Unspecified;
		}
		/// <summary>
		/// Splits the attribute type reference into qualifier and name. For example, a reference
		/// named "System.ObsoleteAttribute" is renamed to "System" and used as the qualifier, while
		/// the attribute name comes from GetName. A name without a dot gives a null qualifier. The
		/// attribute hook runs even when null is returned early.
		/// </summary>
		internal IAttributeElement BuildAttribute(ICustomAttributeInfo attrInfo) {
			IAttributeElement attribute = null;
			try {
				if (attrInfo == null || attrInfo.Type == null)
					return null;
				ITypeInfo type = attrInfo.Type;
				ITypeReferenceExpression attrType = NewTypeReference(type);
				string attrName = attrType.Name;
				if (attrName.Contains(STR_Separator)) {
					int lastIdx = attrName.LastIndexOf(STR_Separator);
					attrName = attrName.Remove(lastIdx);
					attrName = Intern(attrName);
					IElementModifier attrTypeModifier = attrType as IElementModifier;
					if (attrTypeModifier != null)
						attrTypeModifier.SetName(attrName);
					// The reference was renamed after NewTypeReference already ran the hook, so
					// the hook runs again, this time without type info.
					PostProcessTypeReferenceExpression(attrType, null);
				}
				else
					attrType = null;
				attribute = CreateAttribute(GetName(type), attrType, GetAttributeTargetType(attrInfo));
				IWithArgumentsModifier withArguments = attribute as IWithArgumentsModifier;
				if (withArguments != null) {
					CustomAttributeArgument[] args = attrInfo.Arguments;
					if (args != null && args.Length > 0) {
						for (int i = 0; i < args.Length; i++) {
							IExpression argument = CreateAttibuteArgument(args[i]);
							withArguments.AddArgument(argument);
						}
					}
				}
			}
			finally {
				PostProcessAttribute(attribute, attrInfo);
			}
			return attribute;
		}
		/// <summary>
		/// Never returns null: the result is an empty collection when nothing is read. Only
		/// attributes declared directly on the item are read, since the inherit flag is false, and
		/// attributes that fail to build are dropped.
		/// </summary>
		LiteAttributeElementCollection GetAttributes(IAttributeSupporter meta) {
			ICustomAttributeInfo[] attributes = meta.GetCustomAttributes(false);
			if (attributes == null || attributes.Length == 0)
				return new LiteAttributeElementCollection();
			LiteAttributeElementCollection results = new LiteAttributeElementCollection();
			for (int i = 0, cnt = attributes.Length; i < cnt; i++) {
				IAttributeElement attr = BuildAttribute(attributes[i]);
				if (attr != null)
					results.Add(attr);
			}
			return results;
		}
		void SetAttributes(IHasAttributesModifier element, IAttributeSupporter meta) {
			SetAttributes(element, meta, false, false);
		}
		/// <summary>
		/// The struct layout attribute is added first and independently. ComImport and Serializable
		/// are appended after the custom attributes, but the early return means they are added only
		/// when at least one custom attribute was read.
		/// </summary>
		void SetAttributes(IHasAttributesModifier element, IAttributeSupporter meta, bool isImport, bool isSerializable) {
			ITypeInfo type = meta as ITypeInfo;
			if (type != null && type.HasStructLayoutAttribute)
				element.AddAttribute(CreateStructLayoutAttribute(type));
			LiteAttributeElementCollection attributes = GetAttributes(meta);
			if (attributes == null || attributes.Count == 0)
				return;
			if (isImport)
				attributes.Add(CreateComImportAttribute());
			if (isSerializable)
				attributes.Add(CreateSerializableAttribute());
			foreach (IAttributeElement attribute in attributes) {
				element.AddAttribute(attribute);
			}
		}
		/// <summary>
		/// Removes the first entry with a matching name before returning true, so each excluded
		/// parent argument suppresses at most one type parameter.
		/// </summary>
		bool HasInExcludedParams(ArrayList excludedParams, string paramName) {
			if (excludedParams == null || paramName == null || paramName.Length == 0)
				return false;
			for (int i = 0; i < excludedParams.Count; ++i) {
				ITypeInfo param = excludedParams[i] as ITypeInfo;
				if (param != null && param.Name == paramName) {
					excludedParams.RemoveAt(i);
					return true;
				}
			}
			return false;
		}
		/// <summary>
		/// Returns null for a parameter that the parent type already declares; otherwise builds it
		/// with its variance and constraints.
		/// </summary>
		ITypeParameter GetTypeParameterFromTypeInfo(ITypeInfo info, ArrayList excludedParams) {
			if (info == null || HasInExcludedParams(excludedParams, info.Name))
				return null;
			ITypeParameter typePrm = CreateTypeParameter(GetName(info));
			IGenericParamInfo genInfo = info as IGenericParamInfo;
			ITypeParameterModifier typePrmModifier = typePrm as ITypeParameterModifier;
			if (typePrmModifier != null) {
				typePrmModifier.SetDirection(GetTypeParameterDirection(genInfo));
				ConvertTypeParameterConstraints(typePrmModifier, genInfo);
			}
			return typePrm;
		}
		/// <summary>
		/// Each constraint type becomes a constraint node in metadata order; constraints whose
		/// reference cannot be built are skipped.
		/// </summary>
		void ConvertTypeParameterConstraints(ITypeParameterModifier liteTypeParameter, IGenericParamInfo genericParamInfo) {
			if (liteTypeParameter == null || genericParamInfo == null || genericParamInfo.GenericParamConstraints == null)
				return;
			ITypeReferenceExpression refExpr;
			ITypeParameterConstraint constraint;
			foreach (ITypeInfo type in genericParamInfo.GenericParamConstraints) {
				refExpr = NewTypeReference(type);
				if (refExpr != null) {
					constraint = CreateTypeParameterConstraint(refExpr);
					liteTypeParameter.AddConstraint(constraint);
				}
			}
		}
		/// <summary>
		/// Copies the parent's generic arguments into a fresh list, because HasInExcludedParams
		/// removes entries as they match.
		/// </summary>
		ArrayList GetParamsToExclude(ITypeInfo info) {
			ArrayList excludedParams = new ArrayList();
			if (info == null || info.GenericArguments == null || info.GenericArguments.Length == 0)
				return excludedParams;
			for (int i = 0, cnt = info.GenericArguments.Length; i < cnt; i++) {
				excludedParams.Add(info.GenericArguments[i]);
			}
			return excludedParams;
		}
		/// <summary>
		/// Returns the type parameters declared at this level only. For example, a nested type
		/// whose arguments are T and U inside a parent with argument T yields only U.
		/// </summary>
		ITypeParameterCollection GetTypeParameters(IGenericsSupporter generic, ITypeInfo parent) {
			if (generic == null || !generic.IsGeneric)
				return null;
			ArrayList excludedParams = GetParamsToExclude(parent);
			ITypeInfo[] parameters = generic.GenericArguments;
			NodeList results = CreateTypeParameterCollection();
			for (int i = 0; i < parameters.Length; i++) {
				ITypeParameter prm = GetTypeParameterFromTypeInfo(parameters[i], excludedParams);
				if (prm != null)
					results.Add(prm);
			}
			return results as ITypeParameterCollection;
		}
		void SetTypeParameters(IGenericElementModifier element, IGenericsSupporter generic, ITypeInfo parent) {
			if (element == null || !generic.IsGeneric)
				return;
			ITypeParameterCollection typeParams = GetTypeParameters(generic, parent);
			if (typeParams == null || typeParams.Count == 0)
				return;
			foreach (ITypeParameter prm in typeParams) {
				element.AddTypeParameter(prm);
			}
		}
		/// <summary>
		/// Whether a base class is written is left to the subclass, which sees the element and the
		/// base type. Every interface in metadata order is added as a secondary ancestor.
		/// </summary>
		void SetBaseTypes(ITypeElementModifier element, ITypeInfo type) {
			if (element == null || type == null)
				return;
			if (NeedAddPrimaryAncestor(element as IElement, type.BaseType))
				element.SetPrimaryAncestor(NewTypeReference(type.BaseType));
			ITypeInfo[] interfaces = type.Interfaces;
			if (interfaces != null && interfaces.Length > 0) {
				for (int i = 0, cnt = interfaces.Length; i < cnt; i++) {
					ITypeInfo interfaceType = interfaces[i];
					ITypeReferenceExpression typeReference = NewTypeReference(interfaceType);
					element.AddSecondaryAncestor(typeReference);
				}
			}
		}
		/// <summary>
		/// Classes are the only kind that can receive the serializable flag, and they and
		/// interfaces can also receive ComImport.
		/// </summary>
		IClassElement NewClass(ITypeInfo type) {
			IClassElement result = CreateClass(GetName(type));
			ITypeElementModifier resultModifier = result as ITypeElementModifier;
			SetTypeParameters(resultModifier, type, type.ParentType);
			SetBaseTypes(resultModifier, type);
			SetAccessModifiers(resultModifier, type);
			SetAttributes(resultModifier, type, type.IsImport, type.IsSerializable);
			return result;
		}
		/// <summary>
		/// Modules and enumerations get no type parameters; the other kinds filter theirs against
		/// the parent type.
		/// </summary>
		IModuleElement NewModule(ITypeInfo type) {
			IModuleElement result = CreateModule(GetName(type));
			ITypeElementModifier resultModifier = result as ITypeElementModifier;
			SetBaseTypes(resultModifier, type);
			SetAccessModifiers(resultModifier, type);
			SetAttributes(resultModifier, type);
			return result;
		}
		IStructElement NewStruct(ITypeInfo type) {
			IStructElement result = CreateStruct(GetName(type));
			ITypeElementModifier resultModifier = result as ITypeElementModifier;
			SetTypeParameters(resultModifier, type, type.ParentType);
			SetBaseTypes(resultModifier, type);
			SetAccessModifiers(resultModifier, type);
			SetAttributes(resultModifier, type);
			return result;
		}
		IInterfaceElement NewInterface(ITypeInfo type) {
			IInterfaceElement result = CreateInterface(GetName(type));
			ITypeElementModifier resultModifier = result as ITypeElementModifier;
			SetTypeParameters(resultModifier, type, type.ParentType);
			SetBaseTypes(resultModifier, type);
			SetAccessModifiers(resultModifier, type);
			SetAttributes(resultModifier, type, type.IsImport, false);
			return result;
		}
		IEnumerationElement NewEnumeration(ITypeInfo type) {
			IEnumerationElement result = CreateEnumeration(GetName(type));
			ITypeElementModifier resultModifier = result as ITypeElementModifier;
			SetBaseTypes(resultModifier, type);
			SetAccessModifiers(resultModifier, type);
			SetAttributes(resultModifier, type);
			return result;
		}
		/// <summary>
		/// Finds the delegate's Invoke method by exact, culture-sensitive name comparison.
		/// </summary>
		bool CheckInvokeMethod(IMethodInfo method) {
			return method != null && string.Compare(method.Name, "Invoke") == 0;
		}
		/// <summary>
		/// The return type and parameters come from the Invoke method. Without one, the delegate
		/// keeps a System.Void return type and no parameters.
		/// </summary>
		IDelegateElement NewDelegate(ITypeInfo type) {
			if (type == null)
				return null;
			ITypeReferenceExpression returnType = CreateSimpleTypeReferenceExpression(STR_SystemVoid);
			IParameterInfo[] prms = null;
			MethodPredicate invokePredicate = new MethodPredicate(CheckInvokeMethod);
			IMethodInfo method = type.FindMethod(invokePredicate);
			if (method != null) {
				if (method.ReturnType != null)
					returnType = NewTypeReference(method.ReturnType);
				prms = method.Parameters;
			}
			IDelegateElement result = CreateDelegate(GetName(type), returnType);
			IWithParametersModifier resultWithParameters = result as IWithParametersModifier;
			if (prms != null)
				SetParameters(resultWithParameters, prms);
			ITypeElementModifier resultTypeModifier = result as ITypeElementModifier;
			SetTypeParameters(resultTypeModifier, type, type.ParentType);
			SetBaseTypes(resultTypeModifier, type);
			SetAccessModifiers(resultTypeModifier, type);
			SetAttributes(resultTypeModifier, type);
			return result;
		}
		/// <summary>
		/// Types marked with TypeIdentifierAttribute (embedded interop types) and types hidden by
		/// the projection yield null. The checks run in a fixed order: enum comes before value
		/// type, since enums are value types too, and anything unmatched becomes a class.
		/// </summary>
		internal ITypeElement BuildType(ITypeInfo type) {
			if (type.IsDefined("System.Runtime.InteropServices.TypeIdentifierAttribute", false))
				return null;
			if (_TypeProjection != null && _TypeProjection.IsProjectedType(type))
				return null;
			if (type.IsEnum)
				return NewEnumeration(type);
			else
				if (type.IsInterface)
					return NewInterface(type);
				else
					if (type.IsVBModule)
						return NewModule(type);
					else
						if (type.IsValueType)
							return NewStruct(type);
						else
							if (type.IsDelegate)
								return NewDelegate(type);
							else
								if (type.IsClass)
									return NewClass(type);
								else
									return NewClass(type);
		}
		/// <summary>
		/// Enum fields become enum elements, and hidden ones give null. The field's parent type is
		/// dereferenced without a check. Unknown member kinds give null.
		/// </summary>
		internal IMemberElement BuildMember(IMemberInfo member) {
			if (member == null)
				return null;
			if (member is IFieldInfo) {
				IFieldInfo field = (IFieldInfo)member;
				ITypeInfo parentType = field.ParentType;
				if (parentType.IsEnum)
					return NewEnumElement(field);
				return NewField(field);
			}
			if (member is IMethodInfo)
				return NewMethod((IMethodInfo)member);
			if (member is IPropertyInfo)
				return NewProperty((IPropertyInfo)member);
			if (member is IEventInfo)
				return NewEvent((IEventInfo)member);
			return null;
		}
		/// <summary>
		/// Returns the last dot-separated segment, for example "A.B.C" gives "C"; a name without
		/// dots is returned as is.
		/// </summary>
		string GetSimpleName(string name) {
			if (name == null || name.Length == 0)
				return string.Empty;
			int idx = name.LastIndexOf('.');
			if (idx < 0)
				return name;
			return name.Substring(idx + 1);
		}
		LiteElementCollection BuildNameSpaces(string[] namespaces) {
			LiteElementCollection result = new LiteElementCollection();
			if (namespaces == null || namespaces.Length == 0)
				return result;
			for (int i = 0; i < namespaces.Length; i++) {
				string name = GetSimpleName(namespaces[i]);
				if (name == null || name.Length == 0)
					continue;
				result.Add(CreateNamespace(name));
			}
			return result;
		}
		IElementCollection BuildTypes(ITypeInfo[] types) {
			IElementCollection result = new IElementCollection();
			if (types == null || types.Length == 0)
				return result;
			for (int i = 0, cnt = types.Length; i < cnt; i++) {
				ITypeElement type = BuildType(types[i]);
				if (type != null)
					result.Add(type);
			}
			return result;
		}
		/// <summary>
		/// Members accepted by the projection filter are skipped because the projection supplies
		/// its own replacement members.
		/// </summary>
		IElementCollection BuildMembers(List<IMemberInfo> members, Predicate<IMemberInfo> projectionFilter) {
			IElementCollection result = new IElementCollection();
			if (members == null || members.Count == 0)
				return result;
			for (int i = 0, cnt = members.Count; i < cnt; i++) {
				IMemberInfo info = members[i];
				if (projectionFilter != null && projectionFilter(info))
					continue;
				IMemberElement member = BuildMember(info);
				if (member != null)
					result.Add(member);
			}
			return result;
		}
		/// <summary>
		/// Reuses a type element already placed in the collector under the same full name and
		/// reports that through the out flag; otherwise builds a new, unattached element.
		/// </summary>
		ITypeElement RequestType(IElementCollection collector, ITypeInfo type, out bool returnFromCollector) {
			returnFromCollector = false;
			string fullTypeName = MetaDataUtils.GetFullTypeName(type);
			LiteElement typeFromCollector = LiteModelUtils.FindElementByFullName(collector, fullTypeName, true) as LiteElement;
			if (typeFromCollector != null) {
				returnFromCollector = true;
				return typeFromCollector as LiteMetaDataTypeElement;
			}
			return BuildType(type);
		}
		/// <summary>
		/// Climbs the declaring-type chain, adding each element as a member of the element for its
		/// declaring type. It stops at the first parent already in the collector or at a parent
		/// that cannot be built. The returned element is the highest one built, and nameSpace holds
		/// the namespace of the last parent reached. An element that already has a parent is
		/// returned unchanged.
		/// </summary>
		ITypeElement BuildParentTypesChain(IElementCollection collector, ITypeInfo type, ITypeElement element, out string nameSpace) {
			nameSpace = null;
			if (element == null || collector == null)
				return null;
			if (element.Parent != null)
				return element;
			ITypeInfo parent = type.ParentType;
			ITypeElement child = element;
			while (parent != null) {
				nameSpace = parent.Namespace;
				bool returnFromCollector;
				ITypeElement parentElement = RequestType(collector, parent, out returnFromCollector);
				if (parentElement == null)
					break;
				ITypeElementModifier parentElementModifier = parentElement as ITypeElementModifier;
				if (parentElementModifier != null)
					parentElementModifier.AddMember(child as LiteMetaDataMemberElement);
				if (returnFromCollector)
					break;
				child = parentElement;
				parent = parent.ParentType;
			}
			return child;
		}
		/// <summary>
		/// Maps each member child's signature to the first child having it; later children with the
		/// same signature are ignored. Returns null when the parent has no child collection.
		/// </summary>
		Hashtable HashChildren(LiteMetaDataTypeElement parent) {
			IElementCollection children = parent.Children;
			if (children == null)
				return null;
			Hashtable res = new Hashtable();
			for (int i = 0, cnt = children.Count; i < cnt; i++) {
				IElement child = children[i];
				if (child != null && child is IMemberElement) {
					string key = SignatureBuilder.GetSignature(child);
					if (!res.ContainsKey(key))
						res.Add(key, child);
				}
			}
			return res;
		}
		/// <summary>
		/// Only member elements of the lite metadata kind are added; other entries are skipped.
		/// </summary>
		void AddMembers(LiteMetaDataTypeElement parent, IElementCollection members) {
			if (parent == null || members == null)
				return;
			for (int i = 0, cnt = members.Count; i < cnt; i++) {
				LiteMetaDataMemberElement member = members[i] as LiteMetaDataMemberElement;
				if (member != null)
					parent.AddMember(member);
			}
		}
		void AddNamespaces(LiteMetaDataNamespaceElement parent, LiteElementCollection namespaces) {
			if (parent == null || namespaces == null)
				return;
			for (int i = 0; i < namespaces.Count; i++) {
				LiteMetaDataNamespaceElement @namespace = namespaces[i] as LiteMetaDataNamespaceElement;
				if (@namespace != null)
					parent.AddChild(@namespace);
			}
		}
		void AddTypes(LiteMetaDataNamespaceElement parent, IElementCollection types) {
			if (parent == null || types == null)
				return;
			for (int i = 0; i < types.Count; i++) {
				LiteMetaDataTypeElement type = types[i] as LiteMetaDataTypeElement;
				if (type != null)
					parent.AddChild(type);
			}
		}
		/// <summary>
		/// Makes sure the namespace and each child namespace exist in the collector, then builds
		/// the given types, which place themselves under their own namespaces. Returns the
		/// namespace element for fullName.
		/// </summary>
		public LiteMetaDataNamespaceElement BuildNamespace(LiteElementCollection collector, string fullName, ITypeInfo[] types, string[] childNamespaces) {
			if (collector == null || fullName == null)
				return null;
			LiteMetaDataNamespaceElement result = LiteModelUtils.RequestMetaDataNamespace(collector, fullName);
			if (childNamespaces != null) {
				for (int ns = 0; ns < childNamespaces.Length; ns++)
					LiteModelUtils.RequestMetaDataNamespace(collector, childNamespaces[ns]);
			}
			if (types != null)
				BuildTypes(collector, types);
			return result;
		}
		/// <summary>
		/// Returns early only when there is no element, or when both types and child namespaces are
		/// null, because &amp;&amp; binds tighter than ||. Child namespaces are added by their last
		/// name segment.
		/// </summary>
		public void BuildNamespaceChildren(LiteMetaDataNamespaceElement element, ITypeInfo[] types, string[] childNamespaces) {
			if (element == null || types == null && childNamespaces == null)
				return;
			LiteElementCollection namespaces = BuildNameSpaces(childNamespaces);
			if (namespaces != null)
				AddNamespaces(element, namespaces);
			IElementCollection results = BuildTypes(types);
			if (results != null)
				AddTypes(element, results);
		}
		/// <summary>
		/// Adds members in a fixed order: members from the type projection first, then the type's
		/// own members minus those the projection filter replaces, then the nested types.
		/// </summary>
		public void BuildTypeChildren(LiteMetaDataTypeElement element, ITypeInfo type, List<IMemberInfo> members, ITypeInfo[] nestedTypes) {
			if (element == null)
				return;
			Predicate<IMemberInfo> memberProjectionFilter = null;
			IEnumerable<ProjectedMember> projectedMembers = _TypeProjection == null ? null : _TypeProjection.GetProjectedMembers(type, out memberProjectionFilter);
			if (projectedMembers != null) {
				foreach (ProjectedMember pm in projectedMembers) {
					if (pm != null) {
						LiteMetaDataMemberElement member = pm.CreateMember(this) as LiteMetaDataMemberElement;
						if (member != null)
							element.AddMember(member);
					}
				}
			}
			if (members != null && members.Count > 0) {
				IElementCollection memberDefinitions = BuildMembers(members, memberProjectionFilter);
				if (memberDefinitions != null)
					AddMembers(element, memberDefinitions);
			}
			if (nestedTypes != null && nestedTypes.Length > 0) {
				IElementCollection results = BuildTypes(nestedTypes);
				if (results != null)
					AddMembers(element, results);
			}
		}
		/// <summary>
		/// Returns the element for the requested type itself, even when a newly built chain of
		/// parent types is what gets placed. For a nested type, its own non-empty namespace
		/// overrides the one found while climbing. Placement happens only when the top element
		/// still has no parent.
		/// </summary>
		public ITypeElement BuildType(IElementCollection collector, ITypeInfo type) {
			if (collector == null || type == null)
				return null;
			ITypeElement typeElement = BuildType(type);
			if (typeElement == null)
				return null;
			string nameSpace;
			string typeNamespace = type.Namespace;
			ITypeElement topElement = typeElement;
			if (type.IsNested) {
				topElement = BuildParentTypesChain(collector, type, typeElement, out nameSpace);
				if (typeNamespace != null && typeNamespace.Length > 0)
					nameSpace = typeNamespace;
			}
			else
				nameSpace = typeNamespace;
			if (nameSpace != null && topElement.Parent == null && topElement is LiteElement)
				LiteModelUtils.PlaceElementToCollector(collector, nameSpace, (LiteElement)topElement);
			return typeElement;
		}
		/// <summary>
		/// Builds and places each type in order, skipping nulls. ArrayList.ToArray with a target
		/// type throws InvalidCastException unless every built element is a LiteElement.
		/// </summary>
		public LiteElement[] BuildTypes(LiteElementCollection collector, ITypeInfo[] types) {
			if (collector == null || types == null)
				return new LiteElement[0];
			ArrayList result = new ArrayList();
			for (int i = 0, cnt = types.Length; i < cnt; i++) {
				ITypeElement type = BuildType(collector, types[i]);
				if (type != null)
					result.Add(type);
			}
			return (LiteElement[])result.ToArray(typeof(LiteElement));
		}
	}
}
