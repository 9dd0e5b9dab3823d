/*
 * Holds one parameter of a metadata member: its name, type reference, argument direction and an
 * optional attribute list. The type and the attributes are child nodes. SetType and the attribute
 * helpers attach them to this element, and the attribute collection is created only when something
 * is added to it. Visiting, child enumeration, cloning and the binary format all cover the
 * attributes and the type. Subclasses such as the optional parameter extend each of these steps by
 * calling the base first. Most interface flags are fixed constants that mark this as a local
 * parameter rather than a field or a type definition.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	internal class LiteMetaDataParameterElement : LiteMetaDataElement, IParameterElement, IHasType, ILocalDeclaration, IBaseVariable, IHasAttributes, IParameterElementModifier, IHasAttributesModifier {
		#region Fields
		string _Name;
		ITypeReferenceExpression _Type;
		ArgumentDirection _Direction;
		LiteAttributeElementCollection _AttributeList;
		#endregion
		public LiteMetaDataParameterElement() { }
		public LiteMetaDataParameterElement(string name, ITypeReferenceExpression type) {
			_Name = name;
			SetType(type);
		}
		#region LiteMetaDataElement Implementation
		protected override void Accept(IElementVisitor visitor) {
			// Attributes are visited before the type, the same order in which GetAllChildren
			// yields them.
			if (_AttributeList != null)
				LiteModelUtils.VisitNodeList(_AttributeList, visitor);
			if (_Type != null)
				visitor.Visit(_Type);
		}
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_AttributeList != null) {
				foreach (IElement item in _AttributeList) yield return item;
			}
			if (_Type != null) yield return _Type;
		}
		protected void SetType(ITypeReferenceExpression type) {
			_Type = type;
			// Only type references that also implement IElementModifier get their parent set; any
			// other type reference is stored as it is.
			IElementModifier modifier = _Type as IElementModifier;
			if (modifier != null)
				modifier.SetParent(this);
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			if (source is LiteMetaDataParameterElement) {
				LiteMetaDataParameterElement target = (LiteMetaDataParameterElement)source;
				// Name and direction are plain values and are copied directly, while the
				// attributes and the type are cloned with the given options and attached to this
				// element.
				_Name = target._Name;
				if (target._AttributeList != null) {
					_AttributeList = ((NodeList)target._AttributeList).DeepClone(options) as LiteAttributeElementCollection;
					SetParent(_AttributeList);
				}
				if (target._Type != null)
					SetType(target._Type.Clone(options) as ITypeReferenceExpression);
				_Direction = target._Direction;
			}
		}
		public void AddAttribute(LiteMetaDataAttributeElement attr) {
			if (attr == null) return;
			LiteElementHelper.AddElement(this, AttributeList, attr);
		}
		public void AddAttributes(LiteAttributeElementCollection attributes) {
			if (attributes == null) return;
			LiteElementHelper.AddElements(this, AttributeList, attributes);
		}
		public void SetAttributes(LiteAttributeElementCollection attributes) {
			AttributeList.Clear();
			AddAttributes(attributes);
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			// Checks the type by reference first and then searches the attribute list; an element
			// found in neither place is left unchanged.
			if (_Type == oldElement)
				SetType(newElement as ITypeReferenceExpression);
			else if (LiteElementHelper.Contains(_AttributeList, oldElement))
				LiteElementHelper.Replace(_AttributeList, oldElement, newElement);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteMetaDataParameterElement clone = new LiteMetaDataParameterElement();
			clone.CloneDataFrom(this, options);
			return clone;
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, (LiteMetaDataElement)_Type);
			// Direction is written as a 32-bit integer between the type and the attributes, and
			// ReadData must read these three items in the same order.
			writer.Write((Int32)_Direction);
			Write(writer, _AttributeList);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			Type = (ITypeReferenceExpression)Read(reader);
			// The Int32 is narrowed to a byte before it becomes an ArgumentDirection, so only its
			// low eight bits are kept.
			_Direction = (ArgumentDirection)(byte)reader.ReadInt32();
			ReadElements(ref _AttributeList, reader);
		}
		#endregion

		#region IHasType Implementation
		public bool Is(string fullTypeName) {
			// With no type set, each Is overload returns false instead of failing; otherwise the
			// check is delegated to the type reference.
			if (Type == null)
				return false;
			return Type.Is(fullTypeName);
		}
		public bool Is(ITypeElement type) {
			if (Type == null)
				return false;
			return Type.Is(type);
		}
		public bool Is(System.Type type) {
			if (Type == null)
				return false;
			return Type.Is(type);
		}
		public bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			if (Type == null)
				return false;
			return Type.Is(resolver, fullTypeName);
		}
		#endregion

		#region Private
		LiteAttributeElementCollection AttributeList {
			get {
				if (_AttributeList == null)
					_AttributeList = new LiteAttributeElementCollection();
				return _AttributeList;
			}
		}
		#endregion

		#region public

		#region IParameterElement Implementation
		public override string Name {
			get { return _Name; }
			set { _Name = value; }
		}
		public ITypeReferenceExpression Type {
			get { return _Type; }
			set { SetType(value); }
		}
		public ArgumentDirection Direction {
			get { return _Direction; }
			set {_Direction = value;}
		}
		public virtual bool IsOptional {
			get { return false; }
		}
		public bool IsParamArray {
			// Derived from Direction rather than stored, so setting Direction to ParamArray is
			// what makes this true.
			get { return Direction == ArgumentDirection.ParamArray; }
		}
		public bool IsImplicit {
			get { return false; }
		}
		public bool IsReturnedValue {
			get { return false; }
		}
		public bool IsArgList {
			get { return false; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool IsAspxTag {
			get { return false; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool IsRunAtServer {
			get { return false; }
		}
		#endregion

		#region LiteElement Implementation
		public override LanguageElementType ElementType {
			get { return LanguageElementType.Parameter; }
		}
		public override int ImageIndex {
			get { return 66; }
		}
		#endregion

		#region ILocalDeclaration Implementation
		public bool IsLocal {
			get { return true; }
		}
		#endregion

		#region IBaseVariable implementation
		public bool IsField {
			get { return false; }
		}
		public bool IsParameter {
			get { return true; }
		}
		public bool IsTypeDef {
			get { return false; }
		}
		public IExpression NameQualifier {
			get { return null; }
		}
		/// <summary>
		/// A plain parameter has no default: the getter returns null and the setter ignores its
		/// value, while the optional subclass overrides both accessors.
		/// </summary>
		public virtual IExpression DefaultValue {
			get { return null; }
			set { }
		}
		#endregion

		#region IHasAttributes Implementation
		public IAttributeElementCollection Attributes {
			get {
				// Returns a shared empty collection when no attributes exist, so reading never
				// allocates the list.
				if (_AttributeList == null)
					return EmptyLiteElements.EmptyIAttributeElementCollection;
				return _AttributeList;
			}
			// A collection of another type casts to null, and SetAttributes then clears the list
			// and adds nothing.
			set { SetAttributes(value as LiteAttributeElementCollection); }
		}
		#endregion

		#region IHasAttributesModifier Implementation
		void IHasAttributesModifier.AddAttribute(IAttributeElement attribute) {
			AddAttribute(attribute as LiteMetaDataAttributeElement);
		}
		void IHasAttributesModifier.RemoveAttribute(IAttributeElement attribute) {
			LiteElementHelper.RemoveElement(_AttributeList, attribute as LiteMetaDataAttributeElement);
		}
		#endregion
		#region IParameterElementModifier Members
		void IParameterElementModifier.SetType(ITypeReferenceExpression type) {
			SetType(type);
		}
		void IParameterElementModifier.SetDirection(ArgumentDirection direction) {
			Direction = direction;
		}
		#endregion
		#endregion
	}
}
