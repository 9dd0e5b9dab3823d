/*
 * Builds the full LanguageElement tree for metadata converted through MetaDataConverterBase. It
 * overrides the base factory methods to make one node kind each, such as Method, Class, Property
 * and TypeReferenceExpression. While building, it records in a lazily created dictionary which
 * metadata info each created element came from. The post-process hooks and
 * CreateQualifiedElementReferenceExpression feed that dictionary through AddToCache. Entries
 * persist across conversions until ClearCache is called, so a caller reusing one converter decides
 * when old element-to-metadata links are dropped.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.MetaData;
using DevExpress.SolriNex.StructuralParser.CSharp;

namespace DevExpress.SolriNex.StructuralParser {
	internal class LanguageElementMetaDataConverter : MetaDataConverterBase {
		/// <summary>
		/// Maps a created element to the metadata info it was built from; stays null until Cache is
		/// first read.
		/// </summary>
		private Dictionary<LanguageElement, IMetaDataInfo> _Cache;
		internal Dictionary<LanguageElement, IMetaDataInfo> Cache {
			get {
				if (_Cache == null)
					_Cache = new Dictionary<LanguageElement, IMetaDataInfo>();
				return _Cache;
			}
		}
		/// <summary>
		/// Empties the map but keeps the same dictionary instance, so elements built earlier no
		/// longer resolve to their metadata.
		/// </summary>
		internal void ClearCache() {
			this.Cache.Clear();
		}
		/// <summary>
		/// Inserts, replaces or removes one entry. A null element is ignored, and array or pointer
		/// type infos are never stored. A null info removes an existing entry and otherwise adds
		/// nothing. A non-null info overwrites any earlier info for the same element.
		/// </summary>
		private void AddToCache(LanguageElement element, IMetaDataInfo info) {
			if (element == null)
				return;
			ITypeInfo typeInfo = info as ITypeInfo;
			if (typeInfo != null) {
				if (typeInfo.IsArray || typeInfo.IsPointer)
					return;
			}
			if (this.Cache.ContainsKey(element)) {
				if (info == null) {
					this.Cache.Remove(element);
					return;
				}
				this.Cache[element] = info;
				return;
			}
			if (info != null)
				this.Cache.Add(element, info);
		}
		protected override IMethodElement CreateConstructor(string name) {
			return new Method(name) { MethodType = MethodTypeEnum.Constructor };
		}
		protected internal override IMethodElement CreateProcedure(string name) {
			return new Method(name) { MethodType = MethodTypeEnum.Procedure };
		}
		/// <summary>
		/// OverloadsOperator is derived from the method name alone through CSharpOperatorHelper, so
		/// operator methods are recognized by their metadata name.
		/// </summary>
		protected internal override IMethodElement CreateFunction(string name, ITypeReferenceExpression type) {
			Method result = new Method(name);
			result.MethodType = MethodTypeEnum.Function;
			result.SetMemberTypeReference(type as TypeReferenceExpression);
			result.OverloadsOperator = CSharpOperatorHelper.GetOperatorTypeByMethodName(name);
			return result;
		}
		/// <summary>
		/// The type argument is not used: the Get node carries only its name.
		/// </summary>
		protected internal override IMethodElement CreateGetter(string name, ITypeReferenceExpression type) {
			return new Get() { Name = name };
		}
		protected internal override IMethodElement CreateSetter(string name) {
			return new Set() { Name = name };
		}
		protected override IMethodElement CreateEventAdd(string name) {
			return new EventAdd() { Name = name };
		}
		protected override IMethodElement CreateEventRemove(string name) {
			return new EventRemove() { Name = name };
		}
		protected override IMethodElement CreateDestructor(string name) {
			return new Method(name) { MethodType = MethodTypeEnum.Destructor };
		}
		protected override IDelegateElement CreateDelegate(string name, ITypeReferenceExpression type) {
			DelegateDefinition result = new DelegateDefinition(name);
			result.SetMemberTypeReference(type as TypeReferenceExpression);
			return result;
		}
		protected override ITypeParameter CreateTypeParameter(string name) {
			return new TypeParameter(name);
		}
		protected override IEnumerationElement CreateEnumeration(string name) {
			return new Enumeration(name);
		}
		protected override IInterfaceElement CreateInterface(string name) {
			return new Interface(name);
		}
		protected override IClassElement CreateClass(string name) {
			return new Class(name);
		}
		protected override IModuleElement CreateModule(string name) {
			return new Module(name);
		}
		protected override IStructElement CreateStruct(string name) {
			return new Struct(name);
		}
		protected override IEnumElement CreateEnumElement(string name, IPrimitiveExpression value) {
			return new EnumElement(name, value as Expression);
		}
		/// <summary>
		/// A const field becomes a Const, which is assignable to Variable, with its Value built by
		/// CreatePrimitiveExpression. Other fields become a plain Variable. Both kinds get the type
		/// reference.
		/// </summary>
		protected override IFieldElement CreateField(string name, ITypeReferenceExpression type, bool isConst, object value) {
			Variable field;
			if (isConst)
				field = new Const(name) { Value = this.CreatePrimitiveExpression(value) as Expression };
			else
				field = new Variable(name);
			field.SetMemberTypeReference(type as TypeReferenceExpression);
			return field;
		}
		protected override IEventElement CreateEvent(string name, ITypeReferenceExpression type) {
			Event result = new Event(name);
			result.SetMemberTypeReference(type as TypeReferenceExpression);
			return result;
		}
		/// <summary>
		/// isIndexer is not used here, so indexers and ordinary properties both become a Property.
		/// </summary>
		protected internal override IPropertyElement CreateProperty(string name, ITypeReferenceExpression type, bool isIndexer) {
			Property result = new Property(name);
			result.SetMemberTypeReference(type as TypeReferenceExpression);
			return result;
		}
		protected internal override IParameterElement CreateParameter(string name, ITypeReferenceExpression type) {
			Param result = new Param(name);
			result.SetMemberTypeReference(type as TypeReferenceExpression);
			return result;
		}
		/// <summary>
		/// Marks the parameter optional and keeps the default value expression, cast to Expression.
		/// </summary>
		protected override IParameterElement CreateOptionalParameter(string name, ITypeReferenceExpression type, IExpression expression) {
			Param result = new Param(name);
			result.SetMemberTypeReference(type as TypeReferenceExpression);
			result.IsOptional = true;
			result.DefaultValueExpression = expression as Expression;
			return result;
		}
		protected override IAttributeElement CreateAttribute(string name, ITypeReferenceExpression typeRef, AttributeTargetType targetType) {
			Attribute result = new Attribute();
			// Strips a trailing "Attribute" suffix of 9 characters, so "ObsoleteAttribute" becomes
			// "Obsolete", while "Serializable" stays as is.
			result.Name = name.EndsWith("Attribute") ? name.Substring(0, name.Length - 9) : name;
			result.Qualifier = typeRef as TypeReferenceExpression;
			result.TargetType = targetType;
			return result;
		}
		protected internal override ITypeReferenceExpression CreateSimpleTypeReferenceExpression(string name) {
			return new TypeReferenceExpression(name);
		}
		protected internal override ITypeReferenceExpression CreateSimpleGenericTypeReferenceExpression(string name, ITypeReferenceExpressionCollection typeArguments) {
			TypeReferenceExpression result = new TypeReferenceExpression(name);
			result.TypeArguments = typeArguments as TypeReferenceExpressionCollection;
			return result;
		}
		/// <summary>
		/// The source reference becomes the qualifier. SourceRange.Empty is used because these
		/// nodes come from metadata, not source text.
		/// </summary>
		protected override ITypeReferenceExpression CreateQualifiedTypeReferenceExpression(string name, ITypeReferenceExpression source) {
			return new TypeReferenceExpression(name, SourceRange.Empty, source as TypeReferenceExpression);
		}
		protected override ITypeReferenceExpression CreateQualifiedGenericTypeReferenceExpression(string name, ITypeReferenceExpression source, ITypeReferenceExpressionCollection typeArguments) {
			TypeReferenceExpression result = new TypeReferenceExpression(name, SourceRange.Empty, source as TypeReferenceExpression);
			result.TypeArguments = typeArguments as TypeReferenceExpressionCollection;
			return result;
		}
		/// <summary>
		/// Wraps the element type reference with the given rank, for example 2 for a
		/// two-dimensional array.
		/// </summary>
		protected internal override ITypeReferenceExpression CreateArrayTypeReferenceExpression(ITypeReferenceExpression type, ushort rank) {
			return new TypeReferenceExpression(type as TypeReferenceExpression, rank);
		}
		protected override ITypeReferenceExpression CreatePointerTypeReferenceExpression(ITypeReferenceExpression baseType) {
			return new TypeReferenceExpression(baseType as TypeReferenceExpression, TypeReferenceType.Pointer);
		}
		/// <summary>
		/// Returns true if the string contains a null char, tab, newline, carriage return,
		/// backslash, U+2028 or U+2029. Null or empty input gives false.
		/// </summary>
		private bool IsEscapedString(string value) {
			if (string.IsNullOrEmpty(value))
				return false;
			foreach (char c in value) {
				switch (c) {
					case '\0':
					case '\t':
					case '\n':
					case '\r':
					case '\\':
					case '\u2028':
					case '\u2029':
						return true;
				}
			}
			return false;
		}
		/// <summary>
		/// Non-string values use ToString. Strings that IsEscapedString flags become verbatim
		/// literals with doubled quotes; other strings become regular literals with
		/// backslash-escaped quotes. For example, a"b gives "a\"b", while a\b"c gives @"a\b""c".
		/// </summary>
		private string GetPrimitiveExpressionName(object value) {
			string stringValue = value as string;
			if (stringValue == null)
				return value.ToString();
			bool escaped = this.IsEscapedString(stringValue);
			stringValue = stringValue.Replace("\"", escaped ? "\"\"" : "\\\"");
			return String.Format(escaped ? "@\"{0}\"" : "\"{0}\"", stringValue);
		}
		/// <summary>
		/// A null value yields a node with an empty name and PrimitiveType.Null. Other values are
		/// checked against the listed types in order. A value of any other type, such as decimal,
		/// keeps default(PrimitiveType) but still gets a node named by its ToString text.
		/// </summary>
		protected override IPrimitiveExpression CreatePrimitiveExpression(object value) {
			if (value == null)
				return new PrimitiveExpression(string.Empty) { PrimitiveType = PrimitiveType.Null, PrimitiveValue = null };
			PrimitiveType type = default(PrimitiveType);
			if (value is bool)
				type = PrimitiveType.Bool;
			else if (value is string)
				type = PrimitiveType.String;
			else if (value is char)
				type = PrimitiveType.Char;
			else if (value is byte)
				type = PrimitiveType.Byte;
			else if (value is sbyte)
				type = PrimitiveType.Sbyte;
			else if (value is short)
				type = PrimitiveType.Short;
			else if (value is ushort)
				type = PrimitiveType.Ushort;
			else if (value is int)
				type = PrimitiveType.Int;
			else if (value is uint)
				type = PrimitiveType.Uint;
			else if (value is long)
				type = PrimitiveType.Long;
			else if (value is ulong)
				type = PrimitiveType.Ulong;
			else if (value is float)
				type = PrimitiveType.Float;
			else if (value is double)
				type = PrimitiveType.Double;
			return new PrimitiveExpression(GetPrimitiveExpressionName(value)) { PrimitiveType = type, PrimitiveValue = value };
		}
		protected override ITypeParameterConstraint CreateTypeParameterConstraint(ITypeReferenceExpression type) {
			return new NamedTypeParameterConstraint(type as TypeReferenceExpression);
		}
		protected override IElementReferenceExpression CreateElementReferenceExpression(string name) {
			return new ElementReferenceExpression(name);
		}
		/// <summary>
		/// A null field yields null. Otherwise the qualifier is built from the field's declaring
		/// type (ParentType), and the field info is cached as the new element's metadata.
		/// </summary>
		protected override IQualifiedElementReferenceExpression CreateQualifiedElementReferenceExpression(IFieldInfo field) {
			if (field == null)
				return null;
			QualifiedElementReference result = new QualifiedElementReference(NewTypeReference(field.ParentType) as Expression, field.Name, SourceRange.Empty);
			this.AddToCache(result, field);
			return result;
		}
		/// <summary>
		/// Always builds a plain "=" assignment; compound operators are never produced.
		/// </summary>
		protected override IAssignmentExpression CreateAssignmentExpression(IExpression leftSide, IExpression rightSide) {
			AssignmentExpression result = new AssignmentExpression();
			result.LeftSide = leftSide as Expression;
			result.RightSide = rightSide as Expression;
			result.AssignmentOperator = AssignmentOperatorType.Assign;
			return result;
		}
		protected override ITypeReferenceExpression CreateDynamicTypeReference() {
			return new TypeReferenceExpression() { IsDynamic = true };
		}
		protected override NodeList CreateTypeReferenceExpressionCollection() {
			return new TypeReferenceExpressionCollection();
		}
		protected override NodeList CreateTypeParameterCollection() {
			return new TypeParameterCollection();
		}

		/// <summary>
		/// Each post-process hook only records metadata in the cache through AddToCache, which
		/// applies its null, array and pointer rules.
		/// </summary>
		protected override void PostProcessTypeReferenceExpression(ITypeReferenceExpression typeReference, ITypeInfo typeInfo) {
			AddToCache(typeReference as LanguageElement, typeInfo);
		}
		protected override void PostProcessAttribute(IAttributeElement attribute, ICustomAttributeInfo attributeInfo) {
			// The info stored for an attribute is its Method (attributeInfo.Method), not the
			// attribute info itself.
			AddToCache(attribute as LanguageElement, attributeInfo.Method);
		}
		protected override void PostProcessElementReferenceExpression(IElementReferenceExpression elementReference, IMetaDataInfo info) {
			// A reference that is not an ElementReferenceExpression casts to null, which
			// AddToCache ignores.
			AddToCache(elementReference as ElementReferenceExpression, info);
		}
		/// <summary>
		/// Structs never get a primary ancestor. Neither does a type whose base is null or
		/// System.Object. Any other base type is added.
		/// </summary>
		protected override bool NeedAddPrimaryAncestor(IElement element, ITypeInfo baseType) {
			if (element is IStructElement)
				return false;
			if (baseType == null)
				return false;
			if (baseType.FullName == "System.Object")
				return false;
			return true;
		}
	}
}
