// Stand-in for the add-in's concrete tree elements: declarations, statements and expressions.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public enum MethodTypeEnum { Void, Function, Procedure = Void, NonVoid = Function, Constructor, Destructor, Operator }

	/// <summary>The type parameter list of a generic type or method (its nodes are the TypeParameters).</summary>
	[Serializable]
	public class GenericModifier : LanguageElement {
		public GenericModifier() : base(LanguageElementType.TypeParameter, string.Empty) { }
		public GenericModifier(IEnumerable typeParameters) : this() {
			if (typeParameters != null)
				foreach (object typeParameter in typeParameters)
					AddNode(typeParameter is TypeParameter ? (TypeParameter)typeParameter : new TypeParameter(((IElement)typeParameter).Name));
		}
		public List<TypeParameter> TypeParameters {
			get {
				List<TypeParameter> result = new List<TypeParameter>();
				foreach (object node in Nodes)
					result.Add((TypeParameter)node);
				return result;
			}
		}
	}

	/// <summary>An element with code of its own (statements, members, types).</summary>
	[Serializable]
	public class CodeElement : LanguageElement {
		public CodeElement() { }
		public CodeElement(LanguageElementType elementType, string name) : base(elementType, name) { }
	}

	/// <summary>A text fragment that is inserted as it is.</summary>
	[Serializable]
	public class SnippetCodeElement : CodeElement {
		public SnippetCodeElement() { }
		public SnippetCodeElement(string code) : base(LanguageElementType.Unknown, string.Empty) { Code = code; }
		public string Code { get; set; }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			SnippetCodeElement snippet = source as SnippetCodeElement;
			if (snippet != null) Code = snippet.Code;
		}
	}

	/// <summary>A declaration with a visibility and modifiers.</summary>
	[Serializable]
	public class AccessSpecifiedElement : DelimiterCapableBlock, IMemberElement, IMemberElementModifier, IGenericElementModifier {
		public AccessSpecifiedElement() { }
		public AccessSpecifiedElement(LanguageElementType elementType, string name) : base(elementType, name) { }
		public MemberVisibility Visibility { get; set; }
		public void SetVisibility(MemberVisibility visibility) { Visibility = visibility; }
		public bool IsStatic { get; set; }
		public void SetIsStatic(bool value) { IsStatic = value; }
		public bool IsAbstract { get; set; }
		public void SetIsAbstract(bool value) { IsAbstract = value; }
		public bool IsVirtual { get; set; }
		public void SetIsVirtual(bool value) { IsVirtual = value; }
		public bool IsOverride { get; set; }
		public void SetIsOverride(bool value) { IsOverride = value; }
		public bool IsSealed { get; set; }
		public void SetIsSealed(bool value) { IsSealed = value; }
		public bool IsNew { get; set; }
		public bool IsExtern { get; set; }
		public void SetIsExtern(bool value) { IsExtern = value; }
		public bool IsReadOnly { get; set; }
		public void SetIsReadOnly(bool value) { IsReadOnly = value; }
		public bool IsPartial { get; set; }
		public bool IsConst { get; set; }
		public bool IsVolatile { get; set; }
		public bool IsAsynchronous { get; set; }
		/// <summary>The declared type as written (field, property, method return, parameter).</summary>
		TypeReferenceExpression _MemberTypeReference;
		/// <summary>The type as written; its parent is this element (it is not one of its nodes).</summary>
		public TypeReferenceExpression MemberTypeReference {
			get { return _MemberTypeReference; }
			set {
				_MemberTypeReference = value;
				if (value != null) value.Parent = this;
			}
		}
		public void SetMemberTypeReference(TypeReferenceExpression type) { MemberTypeReference = type; }
		protected override bool ReplaceOwnedChild(LanguageElement oldNode, LanguageElement newNode) {
			if (oldNode == null || oldNode != _MemberTypeReference) return false;
			MemberTypeReference = newNode as TypeReferenceExpression;
			return true;
		}
		public string MemberType {
			get { return MemberTypeReference == null ? string.Empty : MemberTypeReference.FullName; }
			set { MemberTypeReference = string.IsNullOrEmpty(value) ? null : new TypeReferenceExpression(value); }
		}
		public virtual string Signature { get { return Name; } }
		public LanguageElementCollection Attributes { get; } = new LanguageElementCollection();
		public XmlDocComment DocComment { get; private set; }
		public void SetDocComment(XmlDocComment comment) {
			DocComment = comment;
			if (comment != null) comment.Parent = this;
		}
		/// <summary>What the member implements explicitly (interface member names) and as expressions.</summary>
		public System.Collections.Specialized.StringCollection Implements { get; } = new System.Collections.Specialized.StringCollection();
		public ExpressionCollection ImplementsExpressions { get; } = new ExpressionCollection();
		public void AddImplementsExpression(Expression expression) {
			if (expression == null) return;
			expression.Parent = this;
			ImplementsExpressions.Add(expression);
		}
		/// <summary>True when the visibility is the language's default and is not written.</summary>
		public bool IsDefaultVisibility { get; set; }
		public AccessSpecifiers AccessSpecifiers {
			get { return new AccessSpecifiers(this); }
			set { if (value != null) value.ApplyTo(this); }
		}
		/// <summary>The attribute sections: here one section an attribute.</summary>
		public LanguageElementCollection AttributeSections { get { return Attributes; } }
		public int AttributeSectionsCount { get { return Attributes.Count; } }
		GenericModifier _GenericModifier;
		public GenericModifier GenericModifier { get { return _GenericModifier; } }
		public void SetGenericModifier(GenericModifier modifier) {
			_GenericModifier = modifier;
			if (modifier != null) modifier.Parent = this;
		}
		/// <summary>The type parameters (the generic modifier's nodes).</summary>
		public List<TypeParameter> TypeParameters { get { return _GenericModifier == null ? new List<TypeParameter>() : _GenericModifier.TypeParameters; } }
		public void AddTypeParameter(TypeParameter typeParameter) {
			if (typeParameter == null) return;
			if (_GenericModifier == null)
				SetGenericModifier(new GenericModifier());
			_GenericModifier.AddNode(typeParameter);
		}
		public bool IsGeneric { get { return TypeParameters.Count > 0; } }
		public void AddAttribute(Attribute attribute) {
			if (attribute == null) return;
			attribute.Parent = this;
			Attributes.Add(attribute);
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			AccessSpecifiedElement member = source as AccessSpecifiedElement;
			if (member == null) return;
			Visibility = member.Visibility;
			IsStatic = member.IsStatic;
			IsAbstract = member.IsAbstract;
			IsVirtual = member.IsVirtual;
			IsOverride = member.IsOverride;
			IsSealed = member.IsSealed;
			IsNew = member.IsNew;
			IsExtern = member.IsExtern;
			IsReadOnly = member.IsReadOnly;
			IsPartial = member.IsPartial;
			IsConst = member.IsConst;
			IsVolatile = member.IsVolatile;
			IsAsynchronous = member.IsAsynchronous;
			if (member.MemberTypeReference != null)
				MemberTypeReference = (TypeReferenceExpression)member.MemberTypeReference.Clone(options);
			foreach (Attribute attribute in member.Attributes)
				AddAttribute((Attribute)attribute.Clone(options));
			if (member.DocComment != null)
				SetDocComment((XmlDocComment)member.DocComment.Clone(options));
			foreach (string implemented in member.Implements)
				Implements.Add(implemented);
			foreach (Expression expression in member.ImplementsExpressions)
				AddImplementsExpression((Expression)expression.Clone(options));
			IsDefaultVisibility = member.IsDefaultVisibility;
			if (member.GenericModifier != null)
				SetGenericModifier((GenericModifier)member.GenericModifier.Clone(options));
		}
		ITypeReferenceExpression IMemberElement.MemberTypeReference { get { return MemberTypeReference; } }
		IAttributeElementCollection IHasAttributes.Attributes { get { return new ElementCollection<IAttributeElement>(Attributes); } }
		void IHasAttributesModifier.AddAttribute(IAttributeElement attribute) { AddAttribute(attribute as Attribute); }
		void IHasAttributesModifier.RemoveAttribute(IAttributeElement attribute) { Attributes.Remove(attribute as Attribute); }
		void IGenericElementModifier.AddTypeParameter(ITypeParameter typeParameter) { AddTypeParameter(typeParameter as TypeParameter); }
		void IGenericElementModifier.InsertTypeParameter(int index, ITypeParameter typeParameter) {
			if (!(typeParameter is TypeParameter)) return;
			if (_GenericModifier == null)
				SetGenericModifier(new GenericModifier());
			_GenericModifier.InsertNode(Math.Min(index, _GenericModifier.NodeCount), (TypeParameter)typeParameter);
		}
		void IGenericElementModifier.RemoveTypeParameter(ITypeParameter typeParameter) {
			if (_GenericModifier != null) _GenericModifier.RemoveNode(typeParameter as TypeParameter);
		}
	}
	[Serializable]
	public class Member : AccessSpecifiedElement {
		public Member() { }
		public Member(LanguageElementType elementType, string name) : base(elementType, name) { }
	}

	/// <summary>The modifiers of a member, to copy them to another.</summary>
	[Serializable]
	public class AccessSpecifiers {
		readonly MemberVisibility _Visibility;
		readonly bool _IsStatic, _IsAbstract, _IsVirtual, _IsOverride, _IsSealed, _IsNew, _IsExtern, _IsReadOnly;
		public AccessSpecifiers(AccessSpecifiedElement element) {
			_Visibility = element.Visibility;
			_IsStatic = element.IsStatic;
			_IsAbstract = element.IsAbstract;
			_IsVirtual = element.IsVirtual;
			_IsOverride = element.IsOverride;
			_IsSealed = element.IsSealed;
			_IsNew = element.IsNew;
			_IsExtern = element.IsExtern;
			_IsReadOnly = element.IsReadOnly;
		}
		public AccessSpecifiers Clone() { return (AccessSpecifiers)MemberwiseClone(); }
		public void ApplyTo(AccessSpecifiedElement element) {
			element.Visibility = _Visibility;
			element.IsStatic = _IsStatic;
			element.IsAbstract = _IsAbstract;
			element.IsVirtual = _IsVirtual;
			element.IsOverride = _IsOverride;
			element.IsSealed = _IsSealed;
			element.IsNew = _IsNew;
			element.IsExtern = _IsExtern;
			element.IsReadOnly = _IsReadOnly;
		}
	}

	/// <summary>A typed collection over a list of elements.</summary>
	[Serializable]
	public class ElementCollection<T> : IExpressionCollection, ITypeReferenceExpressionCollection, IMemberElementCollection, ITypeElementCollection,
		INamespaceElementCollection, IParameterElementCollection, ITypeParameterCollection, ITypeParameterConstraintCollection,
		IAttributeElementCollection, ISourceFileCollection, IProjectElementCollection, ICssSelectorCollection, IEnumerable<T> where T : class, IElement {
		readonly IList _Items;
		public ElementCollection(IList items) { _Items = items ?? new ArrayList(); }
		public int Count { get { return _Items.Count; } }
		public T this[int index] { get { return (T)_Items[index]; } }
		public int IndexOf(IElement element) { return _Items.IndexOf(element); }
		public bool Contains(IElement element) { return _Items.Contains(element); }
		public IEnumerator<T> GetEnumerator() {
			foreach (object item in _Items)
				yield return (T)item;
		}
		IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
		IExpression IExpressionCollection.this[int index] { get { return (IExpression)_Items[index]; } }
		ITypeReferenceExpression ITypeReferenceExpressionCollection.this[int index] { get { return (ITypeReferenceExpression)_Items[index]; } }
		IMemberElement IMemberElementCollection.this[int index] { get { return (IMemberElement)_Items[index]; } }
		ITypeElement ITypeElementCollection.this[int index] { get { return (ITypeElement)_Items[index]; } }
		INamespaceElement INamespaceElementCollection.this[int index] { get { return (INamespaceElement)_Items[index]; } }
		IParameterElement IParameterElementCollection.this[int index] { get { return (IParameterElement)_Items[index]; } }
		ITypeParameter ITypeParameterCollection.this[int index] { get { return (ITypeParameter)_Items[index]; } }
		ITypeParameterConstraint ITypeParameterConstraintCollection.this[int index] { get { return (ITypeParameterConstraint)_Items[index]; } }
		IAttributeElement IAttributeElementCollection.this[int index] { get { return (IAttributeElement)_Items[index]; } }
		ISourceFile ISourceFileCollection.this[int index] { get { return (ISourceFile)_Items[index]; } }
		IProjectElement IProjectElementCollection.this[int index] { get { return (IProjectElement)_Items[index]; } }
		ICssSelector ICssSelectorCollection.this[int index] { get { return (ICssSelector)_Items[index]; } }
	}
}
