// Stand-in for the add-in's concrete tree elements: declarations, statements and expressions.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public enum MethodTypeEnum { Void, Function, Procedure = Void, Constructor, Destructor, Operator }

	/// <summary>An element with code of its own (statements, members, types).</summary>
	public class CodeElement : LanguageElement {
		public CodeElement() { }
		public CodeElement(LanguageElementType elementType, string name) : base(elementType, name) { }
	}

	/// <summary>A text fragment that is inserted as it is.</summary>
	public class SnippetCodeElement : CodeElement {
		public SnippetCodeElement() { }
		public SnippetCodeElement(string code) : base(LanguageElementType.Unknown, string.Empty) { Code = code; }
		public string Code { get; set; }
		public override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			SnippetCodeElement snippet = source as SnippetCodeElement;
			if (snippet != null) Code = snippet.Code;
		}
	}

	/// <summary>A declaration with a visibility and modifiers.</summary>
	public class AccessSpecifiedElement : CodeElement, IMemberElement {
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
		public TypeReferenceExpression MemberTypeReference { get; set; }
		public void SetMemberTypeReference(TypeReferenceExpression type) { MemberTypeReference = type; }
		public string MemberType {
			get { return MemberTypeReference == null ? string.Empty : MemberTypeReference.FullName; }
			set { MemberTypeReference = string.IsNullOrEmpty(value) ? null : new TypeReferenceExpression(value); }
		}
		public virtual string Signature { get { return Name; } }
		public LanguageElementCollection Attributes { get; } = new LanguageElementCollection();
		public void AddAttribute(Attribute attribute) {
			if (attribute == null) return;
			attribute.Parent = this;
			Attributes.Add(attribute);
		}
		public override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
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
		}
		ITypeReferenceExpression IMemberElement.MemberTypeReference { get { return MemberTypeReference; } }
		IAttributeElementCollection IHasAttributes.Attributes { get { return new ElementCollection<IAttributeElement>(Attributes); } }
	}
	public class Member : AccessSpecifiedElement {
		public Member() { }
		public Member(LanguageElementType elementType, string name) : base(elementType, name) { }
	}

	/// <summary>A typed collection over a list of elements.</summary>
	public class ElementCollection<T> : IExpressionCollection, ITypeReferenceExpressionCollection, IMemberElementCollection, ITypeElementCollection,
		INamespaceElementCollection, IParameterElementCollection, ITypeParameterCollection, ITypeParameterConstraintCollection,
		IAttributeElementCollection, ISourceFileCollection, IProjectElementCollection, IEnumerable<T> where T : class, IElement {
		readonly IList _Items;
		public ElementCollection(IList items) { _Items = items ?? new ArrayList(); }
		public int Count { get { return _Items.Count; } }
		public T this[int index] { get { return (T)_Items[index]; } }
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
	}
}
