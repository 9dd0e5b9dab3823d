// Missing own part: the compact elements read from assembly metadata (members, types, namespaces, type references and the few
// expressions attributes and constants need), the registries of their binary form, the type projection contract and metadata name helpers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Text;
using DevExpress.ZenmeRix.MetaData;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>An element built from assembly metadata rather than from source.</summary>
	public interface IMetaDataElement : IElement { }

	/// <summary>Renames types of a metadata kind (Windows Runtime) to the names code uses, and adds the members they gain.</summary>
	internal interface IMetaDataTypeProjection {
		bool IsProjectedType(ITypeInfo typeInfo);
		string ProjectType(string fullName);
		IEnumerable<ProjectedMember> GetProjectedMembers(ITypeInfo type, out Predicate<IMemberInfo> projectionFilter);
	}

	public static class MetaDataUtils {
		/// <summary>The name without the by-ref mark (Int32&amp; gives Int32).</summary>
		public static string RemoveByRefSuffix(string name) {
			// Null and empty names come back unchanged, and only one trailing ampersand is
			// removed, so "Int32&" gives "Int32" and "Int32&&" gives "Int32&".
			if (string.IsNullOrEmpty(name)) return name;
			return name.EndsWith("&") ? name.Substring(0, name.Length - 1) : name;
		}
		/// <summary>
		/// A null type counts as not by-ref instead of throwing.
		/// </summary>
		public static bool IsByRefType(ITypeInfo type) { return type != null && type.IsByRef; }
		/// <summary>The type's full name as the elements built from it name it (generic arity marks taken off).</summary>
		public static string GetFullTypeName(ITypeInfo type) {
			// A null type gives an empty name rather than null, so callers can concatenate or
			// compare the result without checking.
			if (type == null) return string.Empty;
			// FullName can be null for some reflected types, so the short Name is used in that
			// case.
			string result = type.FullName ?? type.Name;
			// The by-ref mark comes off first, then the signature part, and last the reflection
			// nested-type separator '+' becomes '.', so a nested "Outer+Inner" is named
			// "Outer.Inner" like a source-declared nested type.
			return SourceModelUtils.RemoveSignaturePart(RemoveByRefSuffix(result)).Replace('+', '.');
		}
	}

	/// <summary>The compact elements of one referenced assembly: its namespaces, and the members of its types kept apart from them.</summary>
	public class MetaDataAssemblyModel : IAssemblyModel {
		/// <summary>
		/// Keyed by the type's full name; a type with a null full name is stored under the empty
		/// string, so all such types share one entry.
		/// </summary>
		readonly Dictionary<string, NodeList> _Members = new Dictionary<string, NodeList>();
		public MetaDataAssemblyModel(IAssemblyReference assembly) { Assembly = assembly; }
		public IAssemblyReference Assembly { get; private set; }
		/// <summary>
		/// The incoming list is copied element by element into a new NodeList, so later adds or
		/// removes on the caller's list do not change what is stored. A second write for the same
		/// type name replaces the earlier entry, and a null list stores an empty one.
		/// </summary>
		public void WriteMembers(ITypeElement type, NodeList members) {
			NodeList stored = new NodeList();
			if (members != null) stored.AddRange(members);
			// The lock guards the dictionary against concurrent writers and readers; only the
			// dictionary access sits inside it.
			lock (_Members) _Members[type.FullName ?? string.Empty] = stored;
		}
		/// <summary>
		/// Returns the stored list itself, not a copy, so a caller that edits it edits the stored
		/// members. An unknown type gets a fresh empty list, never null.
		/// </summary>
		public NodeList ReadMembers(ITypeElement type) {
			NodeList stored;
			lock (_Members)
				return _Members.TryGetValue(type.FullName ?? string.Empty, out stored) ? stored : new NodeList();
		}
	}

	/// <summary>Element kinds of the binary form of metadata elements: a class "LiteMetaData" + kind.</summary>
	internal static class LiteMetaDataElementRegistry {
		/// <summary>
		/// The ConstElement kind is the one exception to the naming rule: its class is
		/// LiteMetaDataFieldConstElement. Every other kind uses its enum name as the class-name
		/// suffix, so a kind named X maps to LiteMetaDataX.
		/// </summary>
		static string ClassName(LiteMetaDataElementType type) {
			return type == LiteMetaDataElementType.ConstElement ? "FieldConstElement" : type.ToString();
		}
		public static LiteMetaDataElement CreateInstance(LiteMetaDataElementType elementType) {
			// The class is looked up by name in this assembly and in the namespace of
			// LiteMetaDataElement. A kind with no matching class therefore gives a null Type here.
			Type type = typeof(LiteMetaDataElement).Assembly.GetType(typeof(LiteMetaDataElement).Namespace + ".LiteMetaData" + ClassName(elementType));
			// An unknown kind or an abstract base class gives null instead of an instance. The
			// true argument lets Activator use a non-public parameterless constructor, which these
			// internal classes allow.
			return type == null || type.IsAbstract ? null : (LiteMetaDataElement)Activator.CreateInstance(type, true);
		}
		/// <summary>
		/// The inverse of CreateInstance. The class name loses its "LiteMetaData" prefix, and the
		/// remainder is parsed as a kind name, so writing an element's kind and recreating it by
		/// kind round-trip through the same name.
		/// </summary>
		public static LiteMetaDataElementType GetMetaDataElementType(LiteElement element) {
			// A null element has kind None.
			if (element == null) return LiteMetaDataElementType.None;
			string name = element.GetType().Name.Replace("LiteMetaData", string.Empty);
			// Mirrors the special case in ClassName so that a constant field is written as
			// ConstElement and recreated as LiteMetaDataFieldConstElement.
			if (name == "FieldConstElement") return LiteMetaDataElementType.ConstElement;
			LiteMetaDataElementType result;
			// Any class whose stripped name is not a member of LiteMetaDataElementType, such as an
			// element from another model, reports None.
			return Enum.TryParse(name, out result) ? result : LiteMetaDataElementType.None;
		}
	}
	/// <summary>The collection class of each collection kind in the binary form.</summary>
	internal static class LiteCollectionRegistry {
		/// <summary>
		/// Maps each collection kind written in the binary form to the collection class that reads
		/// it back. Any kind not listed, including kinds added later, falls back to a plain
		/// LiteElementCollection; the count argument does not affect the result.
		/// </summary>
		public static object CreateInstance(CollectionType collectionType, int count) {
			switch (collectionType) {
				case CollectionType.Expression: return new LiteExpressionCollection();
				case CollectionType.TypeReferenceExpression: return new LiteTypeReferenceExpressionCollection();
				case CollectionType.Member: return new LiteMemberElementCollection();
				case CollectionType.TypeParameter: return new LiteTypeParameterCollection();
				case CollectionType.TypeParameterConstraint: return new LiteTypeParameterConstraintCollection();
				case CollectionType.Parameter: return new LiteParameterElementCollection();
				case CollectionType.Attribute: return new LiteAttributeElementCollection();
			}
			return new LiteElementCollection();
		}
	}

	/// <summary>The binary form of a collection of metadata elements: the count, the collection's kind, then each element with its kind.</summary>
	internal static class LiteMetaDataCollections {
		/// <summary>
		/// Decides from the first element only. An empty collection gives false, and a mixed
		/// collection is judged by whichever element comes first.
		/// </summary>
		public static bool HoldsMetaDataElements(ICollection collection) {
			foreach (object element in collection)
				return element is LiteMetaDataElement;
			return false;
		}
		/// <summary>
		/// The layout is an int count, then the collection kind as one byte, then each element. A
		/// reader must take these in the same order, recreating the collection through
		/// LiteCollectionRegistry from the kind byte.
		/// </summary>
		public static void Write(BinaryWriter writer, ISerializableCollection elements) {
			// The collection must also implement ICollection; otherwise this cast throws
			// InvalidCastException.
			ICollection collection = (ICollection)elements;
			writer.Write(collection.Count);
			writer.Write((byte)elements.CollectionType);
			foreach (object element in collection)
				LiteMetaDataElement.Write(writer, element as LiteMetaDataElement);
		}
	}

	[Serializable]
	public class LiteAttributeElementCollection : NodeList, IAttributeElementCollection {
		public override CollectionType CollectionType { get { return CollectionType.Attribute; } }
		/// <summary>
		/// The cast throws InvalidCastException if a non-attribute element was stored in the list.
		/// </summary>
		IAttributeElement IAttributeElementCollection.this[int index] { get { return (IAttributeElement)this[index]; } }
	}

	/// <summary>Base of the members read from metadata: visibility, modifiers, attributes and the member's type.</summary>
	[Serializable]
	internal abstract class LiteMetaDataMemberElement : LiteMetaDataElement, IMemberElement, IMemberElementModifier {
		/// <summary>
		/// Bit positions inside the single _Modifiers byte. The eight flags fill bits 0 to 7, so
		/// the byte is full and a ninth flag would not fit.
		/// </summary>
		const int StaticBit = 0, AbstractBit = 1, VirtualBit = 2, OverrideBit = 3, SealedBit = 4, NewBit = 5, ExternBit = 6, ReadOnlyBit = 7;
		/// <summary>
		/// Packed modifier flags. Written and read as one byte, and copied whole when cloning.
		/// </summary>
		byte _Modifiers;
		MemberVisibility _Visibility;
		ITypeReferenceExpression _MemberTypeReference;
		LiteAttributeElementCollection _Attributes;
		protected LiteMetaDataMemberElement() { }
		/// <summary>
		/// The name goes into the Name property of the base element.
		/// </summary>
		protected LiteMetaDataMemberElement(string name) { Name = name; }
		/// <summary>
		/// Goes through SetMemberType so the type reference is parented to this member from the
		/// start.
		/// </summary>
		protected LiteMetaDataMemberElement(string name, ITypeReferenceExpression type) : this(name) { SetMemberType(type); }

		public MemberVisibility Visibility { get { return _Visibility; } }
		public bool IsStatic { get { return Get(StaticBit); } }
		public bool IsAbstract { get { return Get(AbstractBit); } }
		public bool IsVirtual { get { return Get(VirtualBit); } }
		public bool IsOverride { get { return Get(OverrideBit); } }
		public bool IsSealed { get { return Get(SealedBit); } }
		/// <summary>
		/// Nothing in this class sets NewBit, so this reads true only when the bit arrives through
		/// the byte read in ReadData or copied in CloneDataFrom.
		/// </summary>
		public bool IsNew { get { return Get(NewBit); } }
		public bool IsExtern { get { return Get(ExternBit); } }
		public bool IsReadOnly { get { return Get(ReadOnlyBit); } }
		/// <summary>
		/// Metadata has no partial declarations, so this is always false.
		/// </summary>
		public bool IsPartial { get { return false; } }
		/// <summary>
		/// The bit helpers come from LiteElementHelper, which reads or changes one bit of the byte
		/// given its position.
		/// </summary>
		bool Get(int bit) { return LiteElementHelper.BitIsSet(_Modifiers, bit); }
		void Set(int bit, bool value) { LiteElementHelper.ChangeBit(ref _Modifiers, bit, value); }
		public void SetVisibility(MemberVisibility visibility) { _Visibility = visibility; }
		public void SetIsStatic(bool value) { Set(StaticBit, value); }
		public void SetIsAbstract(bool value) { Set(AbstractBit, value); }
		public void SetIsVirtual(bool value) { Set(VirtualBit, value); }
		public void SetIsOverride(bool value) { Set(OverrideBit, value); }
		public void SetIsSealed(bool value) { Set(SealedBit, value); }
		public void SetIsExtern(bool value) { Set(ExternBit, value); }
		public void SetIsReadOnly(bool value) { Set(ReadOnlyBit, value); }

		public ITypeReferenceExpression MemberTypeReference { get { return _MemberTypeReference; } }
		/// <summary>
		/// Setting the type also makes this member the parent of the reference when it is a
		/// LiteElement. Assign the type through here rather than the field, or the child would
		/// point at no parent.
		/// </summary>
		protected void SetMemberType(ITypeReferenceExpression type) {
			_MemberTypeReference = type;
			LiteElement lite = type as LiteElement;
			if (lite != null) lite.SetParent(this);
		}
		/// <summary>
		/// An empty string, not null, when there is no type reference; otherwise the reference's
		/// FullSignature with type arguments.
		/// </summary>
		public string MemberType { get { return _MemberTypeReference == null ? string.Empty : _MemberTypeReference.FullSignature; } }
		public virtual string Signature { get { return SignatureBuilder.GetSignature(this); } }
		public virtual bool IsTypeDeclaration { get { return false; } }
		public override bool InReferencedAssembly { get { return true; } }
		/// <summary>
		/// The shared empty collection stands in until the first attribute is added, so no
		/// collection is allocated for members without attributes.
		/// </summary>
		public IAttributeElementCollection Attributes { get { return (IAttributeElementCollection)_Attributes ?? EmptyLiteElements.EmptyIAttributeElementCollection; } }
		public void AddAttribute(IAttributeElement attribute) {
			if (attribute == null) return;
			// Created on first use. AddElement then adds the attribute and attaches it to this
			// member.
			if (_Attributes == null) _Attributes = new LiteAttributeElementCollection();
			LiteElementHelper.AddElement(this, _Attributes, attribute as ISerializableElement);
		}
		public void RemoveAttribute(IAttributeElement attribute) { LiteElementHelper.RemoveElement(_Attributes, attribute); }

		/// <summary>True when the member's type is the named type or derives from it.</summary>
		public virtual bool Is(string fullTypeName) { return Is(ParserServices.SourceTreeResolver, fullTypeName); }
		/// <summary>
		/// Both overloads compare by full name. A null argument gives false before any resolution.
		/// </summary>
		public virtual bool Is(ITypeElement type) { return type != null && Is(type.FullName); }
		public virtual bool Is(Type type) { return type != null && Is(type.FullName); }
		/// <summary>
		/// Resolves the member's type reference to a type element and asks that type whether it is
		/// or derives from the name. A null resolver, a missing type reference, or a reference that
		/// does not resolve to an ITypeElement all give false.
		/// </summary>
		public virtual bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			ITypeElement type = resolver == null || _MemberTypeReference == null ? null : resolver.ResolveType(_MemberTypeReference) as ITypeElement;
			return type != null && type.Is(resolver, fullTypeName);
		}

		/// <summary>
		/// Attributes come first, then the member's type. Subclasses yield their own children after
		/// these.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_Attributes != null)
				foreach (IElement attribute in _Attributes)
					yield return attribute;
			if (_MemberTypeReference != null)
				yield return _MemberTypeReference;
		}
		/// <summary>
		/// Visits in the same order as GetAllChildren: attributes, then type.
		/// </summary>
		protected override void Accept(IElementVisitor visitor) {
			LiteModelUtils.VisitNodeList(_Attributes, visitor);
			if (_MemberTypeReference != null)
				visitor.Visit(_MemberTypeReference);
		}
		/// <summary>
		/// The member type is matched by reference identity. A replacement that is not an
		/// ITypeReferenceExpression leaves the member with no type, and an element that is neither
		/// the type nor an attribute is ignored.
		/// </summary>
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			if (oldElement != null && oldElement == _MemberTypeReference)
				SetMemberType(newElement as ITypeReferenceExpression);
			else if (LiteElementHelper.Contains(_Attributes, oldElement))
				LiteElementHelper.Replace(_Attributes, oldElement, newElement);
		}
		/// <summary>
		/// Copies the modifier byte and visibility directly and deep-clones the type and
		/// attributes. Each clone is parented to this copy, so the copy shares no child elements
		/// with the source.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataMemberElement member = source as LiteMetaDataMemberElement;
			if (member == null) return;
			_Modifiers = member._Modifiers;
			_Visibility = member._Visibility;
			LiteElement type = member._MemberTypeReference as LiteElement;
			if (type != null)
				SetMemberType(type.Clone(options) as ITypeReferenceExpression);
			if (member._Attributes != null) {
				_Attributes = member._Attributes.DeepClone(options) as LiteAttributeElementCollection;
				SetParent(_Attributes);
			}
		}
		/// <summary>
		/// Field order is base data, modifier byte, visibility as an int, type, then attributes.
		/// ReadData must consume exactly this order, and subclasses append their own data after
		/// calling this.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			writer.Write(_Modifiers);
			writer.Write((int)_Visibility);
			Write(writer, _MemberTypeReference as LiteMetaDataElement);
			Write(writer, _Attributes);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_Modifiers = reader.ReadByte();
			// The visibility is stored as an int and cast back, so a stored value outside the enum
			// still loads as that number.
			_Visibility = (MemberVisibility)reader.ReadInt32();
			// A read element that is not a type reference becomes a null type through the as-cast.
			SetMemberType(Read(reader) as ITypeReferenceExpression);
			ReadElements(ref _Attributes, reader);
		}
	}

	/// <summary>A method read from metadata: its parameters, type parameters and kind.</summary>
	[Serializable]
	internal abstract class LiteMetaDataMethodElement : LiteMetaDataMemberElement, IMethodElement, IMethodElementModifier {
		LiteParameterElementCollection _Parameters;
		LiteTypeParameterCollection _TypeParameters;
		/// <summary>
		/// Only the extension and class-operator flags are part of the binary form. The two cast
		/// flags are copied by cloning but not written.
		/// </summary>
		bool _IsExtension, _IsClassOperator, _IsImplicitCast, _IsExplicitCast;
		protected LiteMetaDataMethodElement() { }
		protected LiteMetaDataMethodElement(string name) : base(name) { }
		protected LiteMetaDataMethodElement(string name, ITypeReferenceExpression type) : base(name, type) { }

		public IParameterElementCollection Parameters {
			get { return (IParameterElementCollection)_Parameters ?? EmptyLiteElements.EmptyIParameterElementCollection; }
			// Clears the current parameters and re-adds each one through AddParameter so that
			// every parameter is parented to this method. A value that is not a
			// LiteParameterElementCollection, or null, leaves the method with no parameters.
			set {
				_Parameters = null;
				LiteParameterElementCollection parameters = value as LiteParameterElementCollection;
				if (parameters != null)
					foreach (IParameterElement parameter in parameters)
						AddParameter(parameter);
			}
		}
		public void AddParameter(IParameterElement parameter) {
			if (parameter == null) return;
			if (_Parameters == null) _Parameters = new LiteParameterElementCollection();
			LiteElementHelper.AddElement(this, _Parameters, parameter as ISerializableElement);
		}
		void IWithParametersModifier.RemoveParameter(IParameterElement parameter) { LiteElementHelper.RemoveElement(_Parameters, parameter); }
		/// <summary>
		/// The collection is created if needed before inserting. The position rules are those of
		/// LiteElementHelper.InsertElement.
		/// </summary>
		void IWithParametersModifier.InsertParameter(int index, IParameterElement parameter) {
			if (_Parameters == null) _Parameters = new LiteParameterElementCollection();
			LiteElementHelper.InsertElement(this, _Parameters, index, parameter as ISerializableElement);
		}
		/// <summary>
		/// A method is generic only when at least one type parameter was added; an empty but
		/// allocated collection still counts as non-generic.
		/// </summary>
		public bool IsGeneric { get { return _TypeParameters != null && _TypeParameters.Count > 0; } }
		public ITypeParameterCollection TypeParameters { get { return (ITypeParameterCollection)_TypeParameters ?? EmptyLiteElements.EmptyITypeParameterCollection; } }
		/// <summary>
		/// Elements read from metadata are not activations of a template, so there is never a
		/// generic template here.
		/// </summary>
		public IGenericElement GenericTemplate { get { return null; } }
		void IGenericElementModifier.AddTypeParameter(ITypeParameter typeParameter) {
			if (typeParameter == null) return;
			if (_TypeParameters == null) _TypeParameters = new LiteTypeParameterCollection();
			LiteElementHelper.AddElement(this, _TypeParameters, typeParameter as ISerializableElement);
		}
		void IGenericElementModifier.InsertTypeParameter(int index, ITypeParameter typeParameter) {
			if (_TypeParameters == null) _TypeParameters = new LiteTypeParameterCollection();
			LiteElementHelper.InsertElement(this, _TypeParameters, index, typeParameter as ISerializableElement);
		}
		void IGenericElementModifier.RemoveTypeParameter(ITypeParameter typeParameter) { LiteElementHelper.RemoveElement(_TypeParameters, typeParameter); }

		public void SetExtension(bool value) { _IsExtension = value; }
		public bool IsExtensionMethod() { return _IsExtension; }
		public void SetIsClassOperator(bool value) { _IsClassOperator = value; }
		public void SetIsImplicitCast(bool value) { _IsImplicitCast = value; }
		public void SetIsExplicitCast(bool value) { _IsExplicitCast = value; }
		public bool IsClassOperator { get { return _IsClassOperator; } }
		public bool IsImplicitCast { get { return _IsImplicitCast; } }
		public bool IsExplicitCast { get { return _IsExplicitCast; } }
		public virtual bool IsConstructor { get { return false; } }
		public virtual bool IsDestructor { get { return false; } }
		public MethodTypeEnum MethodType {
			// The checks are taken in this order: constructor, destructor, then no return type
			// (Void), otherwise Function. A method with a null MemberTypeReference therefore
			// reports Void, and a constructor stays Constructor whatever its type reference is.
			get { return IsConstructor ? MethodTypeEnum.Constructor : IsDestructor ? MethodTypeEnum.Destructor : MemberTypeReference == null ? MethodTypeEnum.Void : MethodTypeEnum.Function; }
		}
		/// <summary>
		/// Type and ReturnType both return the member type stored by the base class.
		/// </summary>
		public ITypeReferenceExpression Type { get { return MemberTypeReference; } }
		public ITypeReferenceExpression ReturnType { get { return MemberTypeReference; } }
		public bool IsAsynchronous { get { return false; } }
		public bool HasYieldStatements { get { return false; } }
		public override LanguageElementType ElementType { get { return LanguageElementType.Method; } }

		/// <summary>
		/// Order is attributes and return type from the base, then type parameters, then
		/// parameters.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_TypeParameters != null)
				foreach (IElement element in _TypeParameters)
					yield return element;
			if (_Parameters != null)
				foreach (IElement element in _Parameters)
					yield return element;
		}
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			LiteModelUtils.VisitNodeList(_TypeParameters, visitor);
			LiteModelUtils.VisitNodeList(_Parameters, visitor);
		}
		/// <summary>
		/// After the base copies modifiers, type and attributes, this copies the four method flags
		/// and deep-clones the parameter and type-parameter lists, parenting both to the copy.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataMethodElement method = source as LiteMetaDataMethodElement;
			if (method == null) return;
			_IsExtension = method._IsExtension;
			_IsClassOperator = method._IsClassOperator;
			_IsImplicitCast = method._IsImplicitCast;
			_IsExplicitCast = method._IsExplicitCast;
			if (method._Parameters != null) {
				_Parameters = method._Parameters.DeepClone(options) as LiteParameterElementCollection;
				SetParent(_Parameters);
			}
			if (method._TypeParameters != null) {
				_TypeParameters = method._TypeParameters.DeepClone(options) as LiteTypeParameterCollection;
				SetParent(_TypeParameters);
			}
		}
		/// <summary>
		/// Appended after the base data: extension flag, class-operator flag, parameters, then type
		/// parameters. ReadData reads them back in the same order.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			writer.Write(_IsExtension);
			writer.Write(_IsClassOperator);
			Write(writer, _Parameters);
			Write(writer, _TypeParameters);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_IsExtension = reader.ReadBoolean();
			_IsClassOperator = reader.ReadBoolean();
			ReadElements(ref _Parameters, reader);
			ReadElements(ref _TypeParameters, reader);
		}
	}
	[Serializable]
	internal class LiteMetaDataFunctionElement : LiteMetaDataMethodElement {
		public LiteMetaDataFunctionElement() { }
		/// <summary>
		/// A normal method with a return type. Its kind comes from the base, so it reports
		/// LanguageElementType.Method.
		/// </summary>
		public LiteMetaDataFunctionElement(string name, LiteMetaDataTypeReferenceExpression type) : base(name, type) { }
	}
	[Serializable]
	internal class LiteMetaDataConstructorElement : LiteMetaDataMethodElement {
		public LiteMetaDataConstructorElement() { }
		public LiteMetaDataConstructorElement(string name) : base(name) { }
		/// <summary>
		/// Only the constructor flag differs. MethodType checks this flag before the return type,
		/// so it reports Constructor.
		/// </summary>
		public override bool IsConstructor { get { return true; } }
	}
	[Serializable]
	internal class LiteMetaDataDestructorElement : LiteMetaDataMethodElement {
		public LiteMetaDataDestructorElement() { }
		public LiteMetaDataDestructorElement(string name) : base(name) { }
		/// <summary>
		/// MethodType reports Destructor unless the constructor flag is also true.
		/// </summary>
		public override bool IsDestructor { get { return true; } }
	}

	[Serializable]
	internal class LiteMetaDataPropertyElement : LiteMetaDataMemberElement, IPropertyElement, IPropertyElementModifier {
		/// <summary>
		/// The accessors are stored as methods parented to the property. GetMethod and Getter, and
		/// SetMethod and Setter, return the same fields.
		/// </summary>
		IMethodElement _GetMethod, _SetMethod;
		public LiteMetaDataPropertyElement() { }
		public LiteMetaDataPropertyElement(string name, ITypeReferenceExpression type) : base(name, type) { }
		public virtual bool IsIndexed { get { return false; } }
		public bool IsAutoImplemented { get { return false; } }
		public IMethodElement GetMethod { get { return _GetMethod; } }
		public IMethodElement SetMethod { get { return _SetMethod; } }
		public IMethodElement Getter { get { return _GetMethod; } }
		public IMethodElement Setter { get { return _SetMethod; } }
		/// <summary>
		/// A plain property has no parameters. The setter and the three parameter modifiers below
		/// ignore their input, so parameters cannot be added here.
		/// </summary>
		public virtual IParameterElementCollection Parameters { get { return EmptyLiteElements.EmptyIParameterElementCollection; } set { } }
		void IPropertyElementModifier.SetGetMethod(IMethodElement method) { _GetMethod = Accessor(method); }
		void IPropertyElementModifier.SetSetMethod(IMethodElement method) { _SetMethod = Accessor(method); }
		void IWithParametersModifier.AddParameter(IParameterElement parameter) { }
		void IWithParametersModifier.RemoveParameter(IParameterElement parameter) { }
		void IWithParametersModifier.InsertParameter(int index, IParameterElement parameter) { }
		/// <summary>
		/// Parents a LiteElement accessor to this property and passes any value through unchanged,
		/// including null.
		/// </summary>
		IMethodElement Accessor(IMethodElement method) {
			LiteElement lite = method as LiteElement;
			if (lite != null) lite.SetParent(this);
			return method;
		}
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_GetMethod != null) yield return _GetMethod;
			if (_SetMethod != null) yield return _SetMethod;
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataPropertyElement property = source as LiteMetaDataPropertyElement;
			if (property == null) return;
			// Only accessors that are LiteElement are cloned; any other accessor is left unset on
			// the copy.
			if (property._GetMethod is LiteElement) _GetMethod = Accessor((IMethodElement)((LiteElement)property._GetMethod).Clone(options));
			if (property._SetMethod is LiteElement) _SetMethod = Accessor((IMethodElement)((LiteElement)property._SetMethod).Clone(options));
		}
		/// <summary>
		/// After the base data, the getter and then the setter are written. ReadData reads them
		/// back in that order and parents them again through Accessor.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, _GetMethod as LiteMetaDataElement);
			Write(writer, _SetMethod as LiteMetaDataElement);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_GetMethod = Accessor(Read(reader) as IMethodElement);
			_SetMethod = Accessor(Read(reader) as IMethodElement);
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.Property; } }
	}

	[Serializable]
	internal class LiteMetaDataEventElement : LiteMetaDataMemberElement, IEventElement, IEventElementModifier {
		/// <summary>
		/// Event accessors are parented to the event in the same way as property accessors.
		/// </summary>
		IMethodElement _AddMethod, _RemoveMethod;
		public LiteMetaDataEventElement() { }
		public LiteMetaDataEventElement(string name, LiteMetaDataTypeReferenceExpression type) : base(name, type) { }
		public IMethodElement AddMethod { get { return _AddMethod; } }
		public IMethodElement RemoveMethod { get { return _RemoveMethod; } }
		void IEventElementModifier.SetAddMethod(IMethodElement method) { _AddMethod = Accessor(method); }
		void IEventElementModifier.SetRemoveMethod(IMethodElement method) { _RemoveMethod = Accessor(method); }
		IMethodElement Accessor(IMethodElement method) {
			LiteElement lite = method as LiteElement;
			if (lite != null) lite.SetParent(this);
			return method;
		}
		/// <summary>
		/// After the base children, the add and then the remove accessor are yielded when present.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_AddMethod != null) yield return _AddMethod;
			if (_RemoveMethod != null) yield return _RemoveMethod;
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.Event; } }
	}

	[Serializable]
	internal class LiteMetaDataFieldElement : LiteMetaDataMemberElement, IFieldElement {
		public LiteMetaDataFieldElement() { }
		public LiteMetaDataFieldElement(string name, ITypeReferenceExpression type) : base(name, type) { }
		public ITypeReferenceExpression Type { get { return MemberTypeReference; } }
		/// <summary>
		/// A plain field is never constant and has no initializer expression. The constant subclass
		/// overrides both.
		/// </summary>
		public virtual bool IsConst { get { return false; } }
		public bool IsImplicitlyTyped { get { return false; } }
		public virtual IExpression Expression { get { return null; } }
		public bool IsLocal { get { return false; } }
		public bool IsField { get { return true; } }
		public bool IsAspxTag { get { return false; } }
		public override LanguageElementType ElementType { get { return LanguageElementType.Field; } }
	}
	/// <summary>A constant field, with its value.</summary>
	[Serializable]
	internal class LiteMetaDataFieldConstElement : LiteMetaDataFieldElement {
		/// <summary>
		/// The constant value. It is kept only when the expression is a LiteMetaDataExpression.
		/// </summary>
		LiteMetaDataExpression _Value;
		public LiteMetaDataFieldConstElement() { }
		/// <summary>
		/// The value arrives as an IPrimitiveExpression but is stored only if it is also a
		/// LiteMetaDataExpression; any other implementation leaves the constant with no value.
		/// </summary>
		public LiteMetaDataFieldConstElement(string name, ITypeReferenceExpression type, IPrimitiveExpression value) : base(name, type) { SetValue(value as LiteMetaDataExpression); }
		/// <summary>
		/// Parents the value to this field, as SetMemberType does for the type.
		/// </summary>
		void SetValue(LiteMetaDataExpression value) {
			_Value = value;
			if (value != null) value.SetParent(this);
		}
		public override bool IsConst { get { return true; } }
		public override IExpression Expression { get { return _Value; } }
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_Value != null) yield return _Value;
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataFieldConstElement field = source as LiteMetaDataFieldConstElement;
			// The value is cloned and parented to the copy only when the source has one.
			if (field != null && field._Value != null) SetValue(field._Value.Clone(options) as LiteMetaDataExpression);
		}
		/// <summary>
		/// The value is written after all base member data and read back last in ReadData.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, _Value);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			SetValue(Read(reader) as LiteMetaDataExpression);
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.Const; } }
	}
	[Serializable]
	internal class LiteMetaDataEnumElement : LiteMetaDataFieldConstElement, IEnumElement {
		public LiteMetaDataEnumElement() { }
		/// <summary>
		/// An enum member has no type reference of its own, so null is passed. The value must be a
		/// primitive expression; any other expression leaves the member with no value.
		/// </summary>
		public LiteMetaDataEnumElement(string name, LiteMetaDataExpression value) : base(name, null, value as IPrimitiveExpression) { }
		public override LanguageElementType ElementType { get { return LanguageElementType.EnumElement; } }
	}

	// types
	[Serializable]
	internal class LiteMetaDataClassElement : LiteMetaDataTypeElement, IClassElement {
		public LiteMetaDataClassElement() { }
		public LiteMetaDataClassElement(string name) : base(name) { }
		public override LanguageElementType ElementType { get { return LanguageElementType.Class; } }
	}
	[Serializable]
	internal class LiteMetaDataStructElement : LiteMetaDataTypeElement, IStructElement {
		public LiteMetaDataStructElement() { }
		public LiteMetaDataStructElement(string name) : base(name) { }
		public override LanguageElementType ElementType { get { return LanguageElementType.Struct; } }
	}
	[Serializable]
	internal class LiteMetaDataInterfaceElement : LiteMetaDataTypeElement, IInterfaceElement {
		public LiteMetaDataInterfaceElement() { }
		public LiteMetaDataInterfaceElement(string name) : base(name) { }
		public override LanguageElementType ElementType { get { return LanguageElementType.Interface; } }
	}
	[Serializable]
	internal class LiteMetaDataEnumerationElement : LiteMetaDataTypeElement, IEnumerationElement {
		public LiteMetaDataEnumerationElement() { }
		public LiteMetaDataEnumerationElement(string name) : base(name) { }
		public override LanguageElementType ElementType { get { return LanguageElementType.EnumDeclaration; } }
	}
	[Serializable]
	internal class LiteMetaDataModuleElement : LiteMetaDataTypeElement, IModuleElement {
		public LiteMetaDataModuleElement() { }
		public LiteMetaDataModuleElement(string name) : base(name) { }
		public override LanguageElementType ElementType { get { return LanguageElementType.Module; } }
	}
	/// <summary>A delegate type: its return type and the parameters of its Invoke method.</summary>
	[Serializable]
	internal class LiteMetaDataDelegateElement : LiteMetaDataTypeElement, IDelegateElement, IWithParametersModifier {
		LiteParameterElementCollection _Parameters;
		public LiteMetaDataDelegateElement() { }
		/// <summary>
		/// The return type is attached through SetMemberType, so it is parented to the delegate.
		/// </summary>
		public LiteMetaDataDelegateElement(string name, LiteMetaDataTypeReferenceExpression type) : base(name) { SetMemberType(type); }
		public IParameterElementCollection Parameters { get { return (IParameterElementCollection)_Parameters ?? EmptyLiteElements.EmptyIParameterElementCollection; } }
		/// <summary>
		/// A null parameter is ignored. The first parameter creates the list, and each added
		/// parameter is parented to the delegate.
		/// </summary>
		public void AddParameter(IParameterElement parameter) {
			if (parameter == null) return;
			if (_Parameters == null) _Parameters = new LiteParameterElementCollection();
			LiteElementHelper.AddElement(this, _Parameters, parameter as ISerializableElement);
		}
		public void RemoveParameter(IParameterElement parameter) { LiteElementHelper.RemoveElement(_Parameters, parameter); }
		public void InsertParameter(int index, IParameterElement parameter) {
			if (_Parameters == null) _Parameters = new LiteParameterElementCollection();
			LiteElementHelper.InsertElement(this, _Parameters, index, parameter as ISerializableElement);
		}
		/// <summary>
		/// The parameters are yielded after the base children.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_Parameters != null)
				foreach (IElement element in _Parameters)
					yield return element;
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.Delegate; } }
	}
	[Serializable]
	internal class LiteMetaDataTypeParameterElement : LiteMetaDataTypeElement, ITypeParameter, ITypeParameterModifier {
		TypeParameterDirection _Direction;
		LiteTypeParameterConstraintCollection _Constraints;
		/// <summary>
		/// Both constructors mark the element as a type parameter so that it is told apart from
		/// ordinary type elements.
		/// </summary>
		public LiteMetaDataTypeParameterElement() { IsTypeParameter = true; }
		public LiteMetaDataTypeParameterElement(string name) : base(name) { IsTypeParameter = true; }
		public TypeParameterDirection Direction { get { return _Direction; } }
		/// <summary>The type the parameter stands for in an activated generic (null in the template).</summary>
		public ITypeReferenceExpression ActivatedType { get; set; }
		public ITypeParameterConstraintCollection Constraints { get { return (ITypeParameterConstraintCollection)_Constraints ?? EmptyLiteElements.EmptyITypeParameterConstraintCollection; } }
		public void SetDirection(TypeParameterDirection direction) { _Direction = direction; }
		/// <summary>
		/// Constraints are parented to this type parameter. The list is created on the first
		/// non-null constraint.
		/// </summary>
		public void AddConstraint(ITypeParameterConstraint constraint) {
			if (constraint == null) return;
			if (_Constraints == null) _Constraints = new LiteTypeParameterConstraintCollection();
			LiteElementHelper.AddElement(this, _Constraints, constraint as ISerializableElement);
		}
		/// <summary>
		/// A type parameter's full name is its bare name, such as "T", with no namespace or
		/// declaring type in front.
		/// </summary>
		public override string FullName { get { return Name; } }
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_Constraints != null)
				foreach (IElement element in _Constraints)
					yield return element;
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.TypeParameter; } }
	}
	[Serializable]
	internal class LiteMetaDataNamedTypeParameterConstraintElement : LiteMetaDataElement, INamedTypeParameterConstraint {
		LiteMetaDataTypeReferenceExpression _Type;
		public LiteMetaDataNamedTypeParameterConstraintElement() { }
		/// <summary>
		/// The constraint takes its name from the constrained-to type, so a constraint on a type
		/// named "IComparable" is named "IComparable". A null type leaves the name unset.
		/// </summary>
		public LiteMetaDataNamedTypeParameterConstraintElement(LiteMetaDataTypeReferenceExpression type) {
			_Type = type;
			if (type != null) { type.SetParent(this); Name = type.Name; }
		}
		public ITypeReferenceExpression TypeReference { get { return _Type; } }
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_Type != null) yield return _Type;
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.NamedTypeParameterConstraint; } }
	}

	/// <summary>A namespace of a referenced assembly: its child namespaces and types.</summary>
	[Serializable]
	internal class LiteMetaDataNamespaceElement : LiteMetaDataElement, INamespaceElement {
		/// <summary>
		/// Child namespaces and types are kept together in one list in insertion order. The
		/// Namespaces and Types views below filter it by interface.
		/// </summary>
		readonly LiteElementCollection _Children = new LiteElementCollection();
		/// <summary>
		/// Excluded from .NET serialization, so a deserialized namespace loses its model and falls
		/// back to the base class's AssemblyModel until SetAssemblyModel is called again.
		/// </summary>
		[NonSerialized]
		IAssemblyModel _AssemblyModel;
		public LiteMetaDataNamespaceElement() { }
		public LiteMetaDataNamespaceElement(string name) { Name = name; }
		/// <summary>
		/// Null elements and elements already in the list are skipped, so adding the same child
		/// twice keeps a single entry.
		/// </summary>
		public override void AddChild(LiteElement element) {
			if (element != null && !_Children.Contains(element))
				LiteElementHelper.AddElement(this, _Children, element);
		}
		/// <summary>
		/// Builds a new collection on every call, so a caller that loops should keep the result
		/// instead of reading the property repeatedly.
		/// </summary>
		public INamespaceElementCollection Namespaces {
			get {
				LiteNamespaceElementCollection result = new LiteNamespaceElementCollection();
				foreach (LiteElement child in _Children)
					if (child is INamespaceElement) result.Add((INamespaceElement)child);
				return result;
			}
		}
		/// <summary>
		/// Same filtering as Namespaces, keeping children that implement ITypeElement.
		/// </summary>
		public ITypeElementCollection Types {
			get {
				LiteTypeElementCollection result = new LiteTypeElementCollection();
				foreach (LiteElement child in _Children)
					if (child is ITypeElement) result.Add((ITypeElement)child);
				return result;
			}
		}
		/// <summary>
		/// An explicitly set model wins; otherwise the base class decides.
		/// </summary>
		public override IAssemblyModel AssemblyModel { get { return _AssemblyModel ?? base.AssemblyModel; } }
		public void SetAssemblyModel(IAssemblyModel model) { _AssemblyModel = model; }
		/// <summary>
		/// Returns the mixed list of namespaces and types directly.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() { return _Children; }
		public override LanguageElementType ElementType { get { return LanguageElementType.Namespace; } }
	}

	// type references
	/// <summary>Base of the type references read from metadata.</summary>
	[Serializable]
	internal abstract class LiteMetaDataTypeReferenceExpression : LiteMetaDataExpression, ITypeReferenceExpression {
		/// <summary>
		/// Created on the first added argument. Without it, TypeArguments returns the shared empty
		/// collection and the reference is not generic.
		/// </summary>
		LiteTypeReferenceExpressionCollection _TypeArguments;
		public LiteMetaDataTypeReferenceExpression() { }
		public LiteMetaDataTypeReferenceExpression(string name) { Name = name; }
		/// <summary>The assembly model the referenced type comes from.</summary>
		public int TypeAssemblyCookie { get; set; }
		public virtual void AddTypeArgument(ITypeReferenceExpression argument) {
			if (argument == null) return;
			if (_TypeArguments == null) _TypeArguments = new LiteTypeReferenceExpressionCollection();
			LiteElementHelper.AddElement(this, _TypeArguments, argument as ISerializableElement);
		}
		public virtual ITypeReferenceExpressionCollection TypeArguments { get { return (ITypeReferenceExpressionCollection)_TypeArguments ?? EmptyLiteElements.EmptyITypeReferenceExpressionCollection; } }
		public virtual TypeReferenceType TypeReferenceType { get { return TypeReferenceType.None; } }
		/// <summary>
		/// Generic means at least one type argument, and TypeArity is the same count.
		/// </summary>
		public bool IsGeneric { get { return TypeArguments.Count > 0; } }
		public virtual bool IsArrayType { get { return false; } }
		public virtual int Rank { get { return 0; } }
		public virtual ITypeReferenceExpression BaseType { get { return null; } }
		public bool IsConst { get { return false; } }
		public bool IsVolatile { get { return false; } }
		public bool IsManaged { get { return false; } }
		public bool IsUnbound { get { return false; } }
		public bool IsNullable { get { return false; } }
		public int TypeArity { get { return TypeArguments.Count; } }
		/// <summary>
		/// Only wrapping references, such as arrays and pointers, have an element type, taken from
		/// BaseType.
		/// </summary>
		public bool HasElementType { get { return BaseType != null; } }
		public ITypeReferenceExpression GetElementType() { return BaseType; }
		public virtual IExpression Source { get { return null; } }
		public IExpression NameQualifier { get { return null; } }
		public bool IsMulOperator { get { return false; } }
		/// <summary>The dotted name with type arguments, as System.Collections.Generic.List&lt;System.Int32&gt;.</summary>
		public virtual string FullSignature {
			get {
				ITypeReferenceExpression source = Source as ITypeReferenceExpression;
				// A qualifier's own FullSignature is put in front with a dot, so nested qualifiers
				// build the full dotted path from the outside in.
				StringBuilder result = new StringBuilder(source == null ? Name : source.FullSignature + "." + Name);
				// Arguments are joined with a comma and no space. For example, Name "Dictionary"
				// with source "System.Collections.Generic" and arguments "System.String" and
				// "System.Int32" gives
				// "System.Collections.Generic.Dictionary<System.String,System.Int32>".
				if (IsGeneric) {
					result.Append('<');
					for (int i = 0; i < TypeArguments.Count; i++)
						result.Append(i == 0 ? string.Empty : ",").Append(TypeArguments[i].FullSignature);
					result.Append('>');
				}
				return result.ToString();
			}
		}
		/// <summary>
		/// The full name and the signature are the same string, type arguments included.
		/// </summary>
		public override string FullName { get { return FullSignature; } }
		/// <summary>
		/// Resolution is delegated to the resolver; without one the reference resolves to null.
		/// </summary>
		public override IElement Resolve(ISourceTreeResolver resolver) { return resolver == null ? null : resolver.ResolveType(this); }
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_TypeArguments != null)
				foreach (IElement argument in _TypeArguments)
					yield return argument;
		}
		protected override void Accept(IElementVisitor visitor) { LiteModelUtils.VisitNodeList(_TypeArguments, visitor); }
		/// <summary>
		/// Copies the assembly cookie and deep-clones the type arguments, parenting the clones to
		/// this copy.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataTypeReferenceExpression type = source as LiteMetaDataTypeReferenceExpression;
			if (type == null) return;
			TypeAssemblyCookie = type.TypeAssemblyCookie;
			if (type._TypeArguments != null) {
				_TypeArguments = type._TypeArguments.DeepClone(options) as LiteTypeReferenceExpressionCollection;
				SetParent(_TypeArguments);
			}
		}
		/// <summary>
		/// Only the type arguments follow the base data. Subclasses write their own parts after
		/// them.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, _TypeArguments);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			ReadElements(ref _TypeArguments, reader);
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.TypeReferenceExpression; } }
	}
	[Serializable]
	internal class LiteMetaDataSimpleTypeReferenceExpression : LiteMetaDataTypeReferenceExpression {
		public LiteMetaDataSimpleTypeReferenceExpression() { }
		public LiteMetaDataSimpleTypeReferenceExpression(string name) : base(name) { }
	}
	[Serializable]
	internal class LiteMetaDataSimpleGenericTypeReferenceExpression : LiteMetaDataTypeReferenceExpression {
		public LiteMetaDataSimpleGenericTypeReferenceExpression() { }
		public LiteMetaDataSimpleGenericTypeReferenceExpression(string name) : base(name) { }
	}
	/// <summary>Source.Name: a nested type or a namespace-qualified one.</summary>
	[Serializable]
	internal class LiteMetaDataQualifiedTypeReferenceExpression : LiteMetaDataTypeReferenceExpression {
		/// <summary>
		/// The qualifier: the outer type for a nested type, or the namespace part for a qualified
		/// name.
		/// </summary>
		LiteMetaDataTypeReferenceExpression _Source;
		public LiteMetaDataQualifiedTypeReferenceExpression() { }
		public LiteMetaDataQualifiedTypeReferenceExpression(string name, LiteMetaDataTypeReferenceExpression source) : base(name) { SetSource(source); }
		void SetSource(LiteMetaDataTypeReferenceExpression source) {
			_Source = source;
			if (source != null) source.SetParent(this);
		}
		public override IExpression Source { get { return _Source; } }
		/// <summary>
		/// The qualifier is yielded before the type arguments, in the order they appear in the
		/// signature.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_Source != null) yield return _Source;
			foreach (IElement element in base.GetAllChildren())
				yield return element;
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataQualifiedTypeReferenceExpression type = source as LiteMetaDataQualifiedTypeReferenceExpression;
			if (type != null && type._Source != null) SetSource(type._Source.Clone(options) as LiteMetaDataTypeReferenceExpression);
		}
		/// <summary>
		/// The qualifier is written after the base type arguments, so ReadData reads it back after
		/// them.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, _Source);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			SetSource(Read(reader) as LiteMetaDataTypeReferenceExpression);
		}
	}
	[Serializable]
	internal class LiteMetaDataQualifiedGenericTypeReferenceExpression : LiteMetaDataQualifiedTypeReferenceExpression {
		public LiteMetaDataQualifiedGenericTypeReferenceExpression() { }
		public LiteMetaDataQualifiedGenericTypeReferenceExpression(string name, LiteMetaDataTypeReferenceExpression source) : base(name, source) { }
	}
	/// <summary>A type wrapping another one: an array of it (with a rank) or a pointer to it.</summary>
	[Serializable]
	internal class LiteMetaDataArrayTypeReferenceExpression : LiteMetaDataTypeReferenceExpression {
		LiteMetaDataTypeReferenceExpression _ElementType;
		/// <summary>
		/// The number of array dimensions. The pointer subclass passes 0.
		/// </summary>
		ushort _Rank;
		public LiteMetaDataArrayTypeReferenceExpression() { }
		/// <summary>
		/// The rank is stored as given; FullSignature treats 0 and 1 alike.
		/// </summary>
		public LiteMetaDataArrayTypeReferenceExpression(LiteMetaDataTypeReferenceExpression elementType, ushort rank) {
			SetElementType(elementType);
			_Rank = rank;
		}
		protected void SetElementType(LiteMetaDataTypeReferenceExpression type) {
			_ElementType = type;
			// The array takes its element type's name, so an array of Int32 is also named "Int32",
			// while FullSignature carries the brackets.
			if (type != null) { type.SetParent(this); Name = type.Name; }
		}
		public override ITypeReferenceExpression BaseType { get { return _ElementType; } }
		public override int Rank { get { return _Rank; } }
		public override bool IsArrayType { get { return true; } }
		public override TypeReferenceType TypeReferenceType { get { return TypeReferenceType.Array; } }
		/// <summary>
		/// One comma fewer than the rank goes between the brackets. Rank 1 gives "System.Int32[]",
		/// rank 2 gives "System.Int32[,]", and rank 0 still gives "[]" because of Math.Max.
		/// </summary>
		public override string FullSignature { get { return (_ElementType == null ? string.Empty : _ElementType.FullSignature) + "[" + new string(',', Math.Max(0, _Rank - 1)) + "]"; } }
		/// <summary>
		/// Only the element type is yielded; base type arguments are not included here.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_ElementType != null) yield return _ElementType;
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataArrayTypeReferenceExpression type = source as LiteMetaDataArrayTypeReferenceExpression;
			if (type == null) return;
			_Rank = type._Rank;
			if (type._ElementType != null) SetElementType(type._ElementType.Clone(options) as LiteMetaDataTypeReferenceExpression);
		}
		/// <summary>
		/// The rank is written as a ushort after the base data, then the element type. ReadData
		/// reads them back in that order.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			writer.Write(_Rank);
			Write(writer, _ElementType);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_Rank = reader.ReadUInt16();
			SetElementType(Read(reader) as LiteMetaDataTypeReferenceExpression);
		}
	}
	[Serializable]
	internal class LiteMetaDataPointerTypeReferenceExpression : LiteMetaDataArrayTypeReferenceExpression {
		public LiteMetaDataPointerTypeReferenceExpression() { }
		/// <summary>
		/// Reuses the array storage with rank 0 to hold the pointed-to type.
		/// </summary>
		public LiteMetaDataPointerTypeReferenceExpression(LiteMetaDataTypeReferenceExpression baseType) : base(baseType, 0) { }
		public override bool IsArrayType { get { return false; } }
		public override TypeReferenceType TypeReferenceType { get { return TypeReferenceType.Pointer; } }
		/// <summary>
		/// The pointed-to type's signature with a star, so a pointer to System.Byte reads
		/// "System.Byte*".
		/// </summary>
		public override string FullSignature { get { return (BaseType == null ? string.Empty : BaseType.FullSignature) + "*"; } }
	}
	[Serializable]
	internal class LiteMetaDataDynamicTypeReferenceExpression : LiteMetaDataTypeReferenceExpression {
		/// <summary>
		/// A named reference with no arguments or qualifier whose name is "dynamic".
		/// </summary>
		public LiteMetaDataDynamicTypeReferenceExpression() : base("dynamic") { }
	}

	// expressions
	[Serializable]
	internal class LiteMetaDataPrimitiveExpression : LiteMetaDataExpression, IPrimitiveExpression {
		PrimitiveType _PrimitiveType;
		object _Value;
		public LiteMetaDataPrimitiveExpression() { }
		public LiteMetaDataPrimitiveExpression(PrimitiveType type, object value) {
			_PrimitiveType = type;
			_Value = value;
			// The name is the value printed with the invariant culture, so 1.5 becomes "1.5"
			// whatever the current culture is, and a null value is named "null".
			Name = value == null ? "null" : Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture);
		}
		public PrimitiveType PrimitiveType { get { return _PrimitiveType; } }
		public object PrimitiveValue { get { return _Value; } }
		public object Value { get { return _Value; } }
		public bool IsVerbatimString { get { return false; } }
		public override IElement Resolve(ISourceTreeResolver resolver) { return resolver == null ? null : resolver.ResolveExpression(this); }
		/// <summary>
		/// Matches any primitive expression with the same primitive type and an equal value by
		/// object.Equals. Boxed values of different numeric types, such as Int32 5 and Int64 5, do
		/// not match.
		/// </summary>
		public override bool IsIdenticalTo(IElement element) {
			IPrimitiveExpression other = element as IPrimitiveExpression;
			return other != null && other.PrimitiveType == _PrimitiveType && Equals(other.PrimitiveValue, _Value);
		}
		/// <summary>
		/// Copies the primitive type and value by reference; the value object itself is not cloned.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMetaDataPrimitiveExpression primitive = source as LiteMetaDataPrimitiveExpression;
			if (primitive == null) return;
			_PrimitiveType = primitive._PrimitiveType;
			_Value = primitive._Value;
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.PrimitiveExpression; } }
	}
	[Serializable]
	internal class LiteMetaDataTruePrimitiveExpression : LiteMetaDataPrimitiveExpression {
		/// <summary>
		/// The name is set again after the base constructor because Convert.ToString(true) gives
		/// "True", while the element should read "true".
		/// </summary>
		public LiteMetaDataTruePrimitiveExpression() : base(PrimitiveType.Bool, true) { Name = "true"; }
	}
	[Serializable]
	internal class LiteMetaDataFalsePrimitiveExpression : LiteMetaDataPrimitiveExpression {
		/// <summary>
		/// Overrides the "False" text produced by Convert.ToString so the name reads "false".
		/// </summary>
		public LiteMetaDataFalsePrimitiveExpression() : base(PrimitiveType.Bool, false) { Name = "false"; }
	}
	/// <summary>Type.Field (an enum value an attribute argument names).</summary>
	[Serializable]
	internal class LiteMetaDataQualifiedElementReferenceExpression : LiteMetaDataElementReferenceExpression, IQualifiedElementReferenceExpression {
		LiteMetaDataExpression _Qualifier;
		public LiteMetaDataQualifiedElementReferenceExpression() { }
		public LiteMetaDataQualifiedElementReferenceExpression(LiteMetaDataExpression qualifier, string name) : base(name) { SetQualifier(qualifier); }
		void SetQualifier(LiteMetaDataExpression qualifier) {
			_Qualifier = qualifier;
			if (qualifier != null) qualifier.SetParent(this);
		}
		public IExpression Source { get { return _Qualifier; } }
		/// <summary>
		/// For example, a qualifier named "System.AttributeTargets" and the name "Class" give
		/// "System.AttributeTargets.Class". Without a qualifier, the full name is just the name.
		/// </summary>
		public override string FullName { get { return _Qualifier == null ? Name : _Qualifier.FullName + "." + Name; } }
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_Qualifier != null) yield return _Qualifier;
		}
		/// <summary>
		/// Builds a new instance through the constructor, which clones the qualifier and parents it
		/// to the copy, instead of going through CloneDataFrom.
		/// </summary>
		public override LiteElement Clone(ElementCloneOptions options) {
			return new LiteMetaDataQualifiedElementReferenceExpression(_Qualifier == null ? null : _Qualifier.Clone(options) as LiteMetaDataExpression, Name);
		}
	}
	/// <summary>Name = value (a named argument of an attribute).</summary>
	[Serializable]
	internal class LiteMetaDataAssignmentExpression : LiteMetaDataExpression, IAssignmentExpression {
		LiteMetaDataExpression _LeftSide, _RightSide;
		public LiteMetaDataAssignmentExpression() { }
		/// <summary>
		/// Both sides are parented to the assignment when present; either side may be null.
		/// </summary>
		public LiteMetaDataAssignmentExpression(LiteMetaDataExpression leftSide, LiteMetaDataExpression rightSide) {
			_LeftSide = leftSide;
			_RightSide = rightSide;
			if (leftSide != null) leftSide.SetParent(this);
			if (rightSide != null) rightSide.SetParent(this);
		}
		public IExpression LeftSide { get { return _LeftSide; } }
		public IExpression RightSide { get { return _RightSide; } }
		/// <summary>
		/// Named attribute arguments are plain assignments, so the operator is always Assign.
		/// </summary>
		public AssignmentOperatorType AssignmentOperator { get { return AssignmentOperatorType.Assign; } }
		public override IElement Resolve(ISourceTreeResolver resolver) { return resolver == null ? null : resolver.ResolveExpression(this); }
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_LeftSide != null) yield return _LeftSide;
			if (_RightSide != null) yield return _RightSide;
		}
		/// <summary>
		/// Like the qualified reference, the clone is a fresh instance built from cloned sides,
		/// which the constructor parents to it.
		/// </summary>
		public override LiteElement Clone(ElementCloneOptions options) {
			return new LiteMetaDataAssignmentExpression(_LeftSide == null ? null : _LeftSide.Clone(options) as LiteMetaDataExpression, _RightSide == null ? null : _RightSide.Clone(options) as LiteMetaDataExpression);
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.AssignmentExpression; } }
	}
}
