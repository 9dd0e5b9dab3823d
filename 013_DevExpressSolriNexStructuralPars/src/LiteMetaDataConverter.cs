/*
 * Supplies lightweight LiteMetaData* nodes for the same MetaDataConverterBase factory methods,
 * using fewer distinct node kinds. Getters become functions, and setters and both event accessors
 * become procedures. Type references are tagged in PostProcessTypeReferenceExpression with an
 * assembly model cookie looked up by assembly name. The attribute and element-reference hooks do
 * nothing, and no element-to-metadata map is kept. The primary-ancestor check always answers true,
 * whatever the element or base type.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using System.Collections;

namespace DevExpress.SolriNex.StructuralParser {
	internal class LiteMetaDataConverter : MetaDataConverterBase {
		/// <summary>
		/// Passes the string storage through to the base converter. The parameterless constructor
		/// relies on the base default constructor.
		/// </summary>
		public LiteMetaDataConverter(GlobalStringStorage storage) : base(storage) { }
		public LiteMetaDataConverter() { }

		protected override IMethodElement CreateConstructor(string name) {
			return new LiteMetaDataConstructorElement(name);
		}
		protected internal override IMethodElement CreateProcedure(string name) {
			return new LiteMetaDataProcedureElement(name);
		}
		protected internal override IMethodElement CreateFunction(string name, ITypeReferenceExpression type) {
			return new LiteMetaDataFunctionElement(name, type as LiteMetaDataTypeReferenceExpression);
		}
		/// <summary>
		/// Reuses CreateFunction, so a getter is a LiteMetaDataFunctionElement carrying the return
		/// type.
		/// </summary>
		protected internal override IMethodElement CreateGetter(string name, ITypeReferenceExpression type) {
			return this.CreateFunction(name, type);
		}
		/// <summary>
		/// Setters, event adders and event removers all reuse CreateProcedure, so none of them gets
		/// its own node type.
		/// </summary>
		protected internal override IMethodElement CreateSetter(string name) {
			return this.CreateProcedure(name);
		}
		protected override IMethodElement CreateEventAdd(string name) {
			return this.CreateProcedure(name);
		}
		protected override IMethodElement CreateEventRemove(string name) {
			return this.CreateProcedure(name);
		}
		protected override IMethodElement CreateDestructor(string name) {
			return new LiteMetaDataDestructorElement(name);
		}
		protected override IDelegateElement CreateDelegate(string name, ITypeReferenceExpression type) {
			return new LiteMetaDataDelegateElement(name, type as LiteMetaDataTypeReferenceExpression);
		}
		protected override ITypeParameter CreateTypeParameter(string name) {
			return new LiteMetaDataTypeParameterElement(name);
		}
		protected override IEnumerationElement CreateEnumeration(string name) {
			return new LiteMetaDataEnumerationElement(name);
		}
		protected override IInterfaceElement CreateInterface(string name) {
			return new LiteMetaDataInterfaceElement(name);
		}
		protected override IClassElement CreateClass(string name) {
			return new LiteMetaDataClassElement(name);
		}
		protected override IModuleElement CreateModule(string name) {
			return new LiteMetaDataModuleElement(name);
		}
		protected override IStructElement CreateStruct(string name) {
			return new LiteMetaDataStructElement(name);
		}
		protected override IEnumElement CreateEnumElement(string name, IPrimitiveExpression value) {
			return new LiteMetaDataEnumElement(name, value as LiteMetaDataExpression);
		}
		/// <summary>
		/// A const field stores the result of CreatePrimitiveExpression for its value, which is
		/// null for unlisted value types. The type is passed uncast to both field constructors.
		/// </summary>
		protected override IFieldElement CreateField(string name, ITypeReferenceExpression type, bool isConst, object value) {
			if(isConst)
				return new LiteMetaDataFieldConstElement(name, type, this.CreatePrimitiveExpression(value));
			else
				return new LiteMetaDataFieldElement(name, type);
		}
		protected override IEventElement CreateEvent(string name, ITypeReferenceExpression type) {
			return new LiteMetaDataEventElement(name, type as LiteMetaDataTypeReferenceExpression);
		}
		/// <summary>
		/// Indexers get their own node type with the type cast to the lite reference. Other
		/// properties receive the type reference uncast.
		/// </summary>
		protected internal override IPropertyElement CreateProperty(string name, ITypeReferenceExpression type, bool isIndexer) {
			if(isIndexer)
				return new LiteMetaDataIndexerPropertyElement(name, type as LiteMetaDataTypeReferenceExpression);
			else
				return new LiteMetaDataPropertyElement(name, type);
		}
		protected internal override IParameterElement CreateParameter(string name, ITypeReferenceExpression type) {
			return new LiteMetaDataParameterElement(name, type as LiteMetaDataTypeReferenceExpression);
		}
		/// <summary>
		/// The variable is typed as the base parameter class so that DefaultValue can be set. The
		/// default expression is stored without a cast.
		/// </summary>
		protected override IParameterElement CreateOptionalParameter(string name, ITypeReferenceExpression type, IExpression expression) {
			LiteMetaDataParameterElement result = new LiteMetaDataOptionalParameterElement(name, type);
			result.DefaultValue = expression;
			return result;
		}
		protected override IAttributeElement CreateAttribute(string name, ITypeReferenceExpression typeRef, AttributeTargetType targetType) {
			LiteMetaDataAttributeElement result = new LiteMetaDataAttributeElement(name, typeRef as LiteMetaDataTypeReferenceExpression);
			result.TargetType = targetType;
			return result;
		}
		protected internal override ITypeReferenceExpression CreateSimpleTypeReferenceExpression(string name) {
			return new LiteMetaDataSimpleTypeReferenceExpression(name);
		}
		/// <summary>
		/// Copies the type arguments one by one in index order, reading the count through
		/// ICollection. An entry that is not a LiteMetaDataTypeReferenceExpression is passed as
		/// null.
		/// </summary>
		protected internal override ITypeReferenceExpression CreateSimpleGenericTypeReferenceExpression(string name, ITypeReferenceExpressionCollection typeArguments) {
			LiteMetaDataSimpleGenericTypeReferenceExpression result = new LiteMetaDataSimpleGenericTypeReferenceExpression(name);
			for(int i = 0; i < ((ICollection)typeArguments).Count; i++) {
				result.AddTypeArgument(typeArguments[i] as LiteMetaDataTypeReferenceExpression);
			}
			return result;
		}
		protected override ITypeReferenceExpression CreateQualifiedTypeReferenceExpression(string name, ITypeReferenceExpression source) {
			return new LiteMetaDataQualifiedTypeReferenceExpression(name, source as LiteMetaDataTypeReferenceExpression);
		}
		/// <summary>
		/// Unlike the simple generic case, the arguments are added uncast through the base-typed
		/// variable.
		/// </summary>
		protected override ITypeReferenceExpression CreateQualifiedGenericTypeReferenceExpression(string name, ITypeReferenceExpression source, ITypeReferenceExpressionCollection typeArguments) {
			LiteMetaDataTypeReferenceExpression result = new LiteMetaDataQualifiedGenericTypeReferenceExpression(name, source as LiteMetaDataTypeReferenceExpression);
			for(int i = 0; i < ((ICollection)typeArguments).Count; i++) {
				result.AddTypeArgument(typeArguments[i]);
			}
			return result;
		}
		protected internal override ITypeReferenceExpression CreateArrayTypeReferenceExpression(ITypeReferenceExpression type, ushort rank) {
			return new LiteMetaDataArrayTypeReferenceExpression(type as LiteMetaDataTypeReferenceExpression, rank);
		}
		protected override ITypeReferenceExpression CreatePointerTypeReferenceExpression(ITypeReferenceExpression baseType) {
			return new LiteMetaDataPointerTypeReferenceExpression(baseType as LiteMetaDataTypeReferenceExpression);
		}
		/// <summary>
		/// A bool maps to a dedicated true or false node that stores no value. The other listed
		/// types get a LiteMetaDataPrimitiveExpression holding the type tag and the boxed value. A
		/// null value yields a Null-typed node.
		/// </summary>
		protected override IPrimitiveExpression CreatePrimitiveExpression(object value) {
			if(value == null)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Null, null);
			if(value is bool) {
				if((bool)value)
					return new LiteMetaDataTruePrimitiveExpression();
				else
					return new LiteMetaDataFalsePrimitiveExpression();
			} else if(value is string)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.String, value);
			else if(value is char)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Char, value);
			else if(value is byte)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Byte, value);
			else if(value is sbyte)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Sbyte, value);
			else if(value is short)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Short, value);
			else if(value is ushort)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Ushort, value);
			else if(value is int)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Int, value);
			else if(value is uint)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Uint, value);
			else if(value is long)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Long, value);
			else if(value is ulong)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Ulong, value);
			else if(value is float)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Float, value);
			else if(value is double)
				return new LiteMetaDataPrimitiveExpression(PrimitiveType.Double, value);
			// Reached only for value types outside the list, such as decimal, so the caller
			// receives null rather than a node.
			return null;
		}
		protected override ITypeParameterConstraint CreateTypeParameterConstraint(ITypeReferenceExpression type) {
			return new LiteMetaDataNamedTypeParameterConstraintElement(type as LiteMetaDataTypeReferenceExpression);
		}
		protected override IElementReferenceExpression CreateElementReferenceExpression(string name) {
			return new LiteMetaDataElementReferenceExpression(name);
		}
		protected override IQualifiedElementReferenceExpression CreateQualifiedElementReferenceExpression(IFieldInfo field) {
			if(field == null)
				return null;
			// The qualifier is built from field.Type, the field's own type. Nothing is cached
			// here.
			return new LiteMetaDataQualifiedElementReferenceExpression((NewTypeReference(field.Type) as LiteMetaDataExpression), field.Name);
		}
		protected override IAssignmentExpression CreateAssignmentExpression(IExpression leftSide, IExpression rightSide) {
			return new LiteMetaDataAssignmentExpression(leftSide as LiteMetaDataExpression, rightSide as LiteMetaDataExpression);
		}
		protected override ITypeReferenceExpression CreateDynamicTypeReference() {
			return new LiteMetaDataDynamicTypeReferenceExpression();
		}
		protected override NodeList CreateTypeReferenceExpressionCollection() {
			return new LiteTypeReferenceExpressionCollection();
		}
		protected override NodeList CreateTypeParameterCollection() {
			return new LiteTypeParameterCollection();
		}

		/// <summary>
		/// Each type reference gets the cookie of the assembly its type comes from. A type with no
		/// assembly leaves the reference unchanged.
		/// </summary>
		protected override void PostProcessTypeReferenceExpression(ITypeReferenceExpression typeReference, ITypeInfo typeInfo) {
			LiteMetaDataTypeReferenceExpression reference = typeReference as LiteMetaDataTypeReferenceExpression;
			// References that are not lite references, and calls without type info, are skipped.
			if(reference == null || typeInfo == null)
				return;
			IAssemblyInfo assembly = typeInfo.Assembly;
			if(assembly == null)
				return;
			// The cookie is looked up by assembly name alone, through the shared
			// AssemblyReferenceManager instance.
			int cookie = AssemblyReferenceManager.Instance.GetAssemblyModelCookie(assembly.Name);
			reference.TypeAssemblyCookie = cookie;
		}
		/// <summary>
		/// Left empty: nothing is recorded for attributes or element references, since this
		/// converter keeps no metadata map.
		/// </summary>
		protected override void PostProcessAttribute(IAttributeElement attribute, ICustomAttributeInfo attributeInfo) {
		}
		protected override void PostProcessElementReferenceExpression(IElementReferenceExpression elementReference, IMetaDataInfo info) {
		}
		/// <summary>
		/// Always true: structs, and bases that are null or System.Object, are not filtered out
		/// here.
		/// </summary>
		protected override bool NeedAddPrimaryAncestor(IElement element, ITypeInfo baseType) {
			return true;
		}
	}
}
