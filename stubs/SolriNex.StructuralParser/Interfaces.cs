// Stand-in for the add-in element model's interfaces (IElement and its kin), with only the members its callers use.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public interface IElement {
		string Name { get; }
		string FullName { get; }
		LanguageElementType ElementType { get; }
		IElement Parent { get; }
		IElementCollection Children { get; }
		IElementCollection AllChildren { get; }
		IElementCollection CodeChildren { get; }
		IElementCollection DetailNodes { get; }
		IElementCollection Nodes { get; }
		ISourceFile FirstFile { get; }
		IProjectElement Project { get; }
		ISolutionElement Solution { get; }
		TextRange FirstRange { get; }
		TextRange FirstNameRange { get; }
		ITextRangeCollection Ranges { get; }
		ITextRangeCollection NameRanges { get; }
		IElement ParentMethodOrPropertyOrEvent { get; }
		ITypeElement ParentType { get; }
		INamespaceElement ParentNamespace { get; }
		IMethodElement ParentMethod { get; }
		bool IsDetailNode { get; }
		IElement GetParent(LanguageElementType type);
		IElement GetParent(params LanguageElementType[] types);
		IElement GetParent(LanguageElementType type, LanguageElementType[] types);
		bool IsParentedBy(IElement element);
		bool IsIdenticalTo(IElement element);
		LanguageElement ToLanguageElement();
		IElement Clone();
		IElement Clone(ElementCloneOptions options);
		IElement NextSibling { get; }
		IElement PreviousSibling { get; }
		IElement FindChildByName(string name);
		ISourceFileCollection Files { get; }
		IElementCollection FindAllReferences();
		IElement GetParentStatementOrVariable();
		IElement GetDeclaration(bool restore);
		IElementCollection FindAllReferences(IElement scope);
		/// <summary>True for a declaration read from an assembly rather than from source.</summary>
		bool InReferencedAssembly { get; }
		/// <summary>The member the element belongs to (null for a type's own members).</summary>
		IMemberElement ParentMember { get; }
		IElement GetDeclaration();
		IElement GetDeclaration(ISourceTreeResolver resolver);
		IElement Resolve(ISourceTreeResolver resolver);
		void Accept(IElementVisitor visitor);
		/// <summary>The assembly a declaration read from metadata comes from (null for source).</summary>
		IAssemblyModel AssemblyModel { get; }
	}

	/// <summary>A list of elements.</summary>
	[Serializable]
	public class IElementCollection : List<IElement>, ISerializableCollection {
		public CollectionType CollectionType { get { return CollectionType.Element; } }
		public static readonly IElementCollection Empty = new IElementCollection();
		public IElementCollection() { }
		public IElementCollection(IEnumerable<IElement> elements) : base(elements) { }
		/// <summary>The range from the first element's start to the last one's end.</summary>
		public SourceRange GetRange() {
			SourceRange result = SourceRange.Empty;
			foreach (IElement element in this)
				result = result.Union((SourceRange)element.FirstRange);
			return result;
		}
		/// <summary>The range of element (its first range).</summary>
		public static SourceRange GetRange(IElement element) { return element == null ? SourceRange.Empty : (SourceRange)element.FirstRange; }
		/// <summary>The range covering the elements.</summary>
		public static SourceRange GetRange(IEnumerable<IElement> elements) { return new IElementCollection(elements).GetRange(); }
		public void Sort(IComparer comparer) { Sort((x, y) => comparer.Compare(x, y)); }
		/// <summary>The elements in an array of the given element type.</summary>
		public Array ToArray(Type type) {
			Array result = Array.CreateInstance(type, Count);
			for (int i = 0; i < Count; i++)
				result.SetValue(this[i], i);
			return result;
		}
		public IElementCollection(IEnumerable elements) {
			if (elements != null)
				foreach (object element in elements)
					Add((IElement)element);
		}
	}
	/// <summary>A collection of elements that is written in binary form as a whole.</summary>
	public interface ISerializableCollection : IEnumerable {
		CollectionType CollectionType { get; }
	}
	public interface IElementVisitor {
		void Visit(IElement element);
	}
	public interface IElementFilter {
		bool Apply(IElement element);
		bool SkipChildren(IElement element);
	}

	public interface IExpression : IElement { }
	public interface IStatement : IElement { }
	public interface IHasType : IElement {
		ITypeReferenceExpression Type { get; }
	}
	public interface IHasAttributes : IElement {
		IAttributeElementCollection Attributes { get; }
	}
	public interface IWithParameters : IElement {
		IParameterElementCollection Parameters { get; }
	}
	public interface IWithArguments : IElement {
		IExpressionCollection Args { get; }
	}
	public interface IWithSource : IElement {
		IExpression Source { get; }
	}
	public interface IGenericElement : IElement {
		bool IsGeneric { get; }
		ITypeParameterCollection TypeParameters { get; }
		IGenericElement GenericTemplate { get; }
	}
	public interface IMemberElement : IElement, IHasAttributes {
		MemberVisibility Visibility { get; }
		bool IsStatic { get; }
		bool IsAbstract { get; }
		bool IsVirtual { get; }
		bool IsOverride { get; }
		bool IsSealed { get; }
		bool IsNew { get; }
		bool IsExtern { get; }
		bool IsReadOnly { get; }
		bool IsPartial { get; }
		ITypeReferenceExpression MemberTypeReference { get; }
		string MemberType { get; }
		string Signature { get; }
	}
	public interface ITypeElement : IMemberElement, IGenericElement, ITypeElementModifier {
		ITypeReferenceExpressionCollection SecondaryAncestors { get; }
		IMemberElementCollection Members { get; }
		bool IsTypeParameter { get; }
		bool Is(ISourceTreeResolver resolver, string fullTypeName);
		ITypeElement[] GetBaseTypes();
		ITypeElement[] GetBaseTypes(ISourceTreeResolver resolver);
		bool DescendsFrom(string fullTypeName);
		bool DescendsFrom(ITypeElement type);
		bool Is(ITypeElement type);
		bool Is(string fullTypeName);
		ITypeReferenceExpression PrimaryAncestor { get; }
	}
	public interface IClassElement : ITypeElement { }
	public interface IStructElement : ITypeElement { }
	public interface IInterfaceElement : ITypeElement { }
	/// <summary>A member of an enumeration.</summary>
	public interface IEnumElement : IMemberElement { }
	public interface IEnumerationElement : ITypeElement { }
	public interface IModuleElement : ITypeElement { }
	public interface IUnionElement : IClassElement { }
	public interface IRefClassElement : IClassElement { }
	public interface IValueClassElement : IClassElement { }
	public interface IRefStructElement : IStructElement { }
	public interface IValueStructElement : IStructElement { }
	public interface IAnonymousTypeElement : IClassElement { }
	public interface IDelegateElement : ITypeElement, IWithParameters { }
	public interface ITypeParameter : ITypeElement {
		TypeParameterDirection Direction { get; }
		/// <summary>The type the parameter stands for in an activated generic (null in the template).</summary>
		ITypeReferenceExpression ActivatedType { get; }
		ITypeParameterConstraintCollection Constraints { get; }
	}
	public interface ITypeParameterConstraint : IElement { }
	public interface IClassTypeParameterConstraint : ITypeParameterConstraint { }
	public interface IStructTypeParameterConstraint : ITypeParameterConstraint { }
	public interface INewTypeParameterConstraint : ITypeParameterConstraint { }
	public interface INamedTypeParameterConstraint : ITypeParameterConstraint {
		ITypeReferenceExpression TypeReference { get; }
	}
	public interface IMethodElement : IMemberElement, IWithParameters, IGenericElement {
		bool IsConstructor { get; }
		bool IsDestructor { get; }
		bool IsClassOperator { get; }
		bool IsExtensionMethod();
		MethodTypeEnum MethodType { get; }
		ITypeReferenceExpression Type { get; }
		bool IsAsynchronous { get; }
		bool HasYieldStatements { get; }
		ITypeReferenceExpression ReturnType { get; }
	}
	public interface IMethodPrototypeElement : IMethodElement { }
	public interface IPropertyElement : IMemberElement, IWithParameters {
		bool IsIndexed { get; }
		bool IsAutoImplemented { get; }
		IMethodElement Getter { get; }
		IMethodElement Setter { get; }
		IMethodElement GetMethod { get; }
		IMethodElement SetMethod { get; }
	}
	public interface IEventElement : IMemberElement {
		IMethodElement AddMethod { get; }
		IMethodElement RemoveMethod { get; }
	}
	public interface IBaseVariable : IHasType, IHasAttributes { }
	/// <summary>A variable that is a declaration of its own (a field, a local): modifiers, a constant or inferred type, an initial value.</summary>
	public interface IVariableElement : IBaseVariable, IMemberElement {
		bool IsConst { get; }
		bool IsImplicitlyTyped { get; }
		IExpression Expression { get; }
	}
	public interface IFieldElement : IVariableElement {
		bool IsLocal { get; }
		/// <summary>A field of a type (not a markup tag standing as a field).</summary>
		bool IsField { get; }
		/// <summary>A server tag of an ASP.NET page or a XAML element, standing as a field of the page's class.</summary>
		bool IsAspxTag { get; }
	}
	public interface ILocalDeclaration : IElement {
		bool IsImplicit { get; }
	}
	public interface IParameterElement : IBaseVariable, ILocalDeclaration {
		ArgumentDirection Direction { get; }
		bool IsParamArray { get; }
		bool IsOptional { get; }
		IExpression DefaultValue { get; }
		/// <summary>C++/C# __arglist (a variable argument list).</summary>
		bool IsArgList { get; }
	}
	public interface IExtensionMethodParam : IParameterElement { }
	public interface INamespaceElement : IElement {
		INamespaceElementCollection Namespaces { get; }
		ITypeElementCollection Types { get; }
	}
	public interface IExternAlias : IElement { }
	public interface INamespaceReference : IElement { }
	/// <summary>The dynamic type (C# dynamic).</summary>
	public interface IDynamicTypeElement : ITypeElement { }
	/// <summary>An array type standing as a type declaration.</summary>
	public interface IArrayTypeElement : ITypeElement { }
	/// <summary>An attribute of a markup tag.</summary>
	public interface IHtmlAttribute : IElement { }
	public interface IAttributeElement : IWithArguments, IWithSource, IWithArgumentsModifier {
		AttributeTargetType TargetType { get; }
	}
	public interface IArrayNameModifier : IElement {
		IExpressionCollection SizeInitializers { get; }
	}

	// expressions
	public interface IReferenceExpression : IExpression, IWithSource {
		/// <summary>The dotted name with type arguments, as System.Collections.Generic.List&lt;T&gt;.</summary>
		string FullSignature { get; }
		IExpression NameQualifier { get; }
		bool IsMulOperator { get; }
	}
	public interface IElementReferenceExpression : IReferenceExpression, IGenericExpression {
		/// <summary>Written with a modifier that changes what it stands for (a Basic reference with a type character).</summary>
		bool IsModified { get; }
	}
	public interface IQualifiedElementReferenceExpression : IElementReferenceExpression { }
	public interface IMethodReferenceExpression : IReferenceExpression { }
	public interface ITypeReferenceExpression : IReferenceExpression {
		TypeReferenceType TypeReferenceType { get; }
		ITypeReferenceExpressionCollection TypeArguments { get; }
		bool IsGeneric { get; }
		bool IsArrayType { get; }
		int Rank { get; }
		ITypeReferenceExpression BaseType { get; }
		bool IsConst { get; }
		bool IsVolatile { get; }
		bool IsManaged { get; }
		bool IsUnbound { get; }
		bool IsNullable { get; }
		int TypeArity { get; }
		bool HasElementType { get; }
		ITypeReferenceExpression GetElementType();
		/// <summary>Whether the type referred to is the named type or derives from it.</summary>
		bool Is(string fullTypeName);
		bool Is(ITypeElement type);
		bool Is(Type type);
		bool Is(ISourceTreeResolver resolver, string fullTypeName);
	}
	public interface IGenericExpression : IExpression {
		ITypeReferenceExpressionCollection TypeArguments { get; }
		bool IsGeneric { get; }
		int TypeArity { get; }
	}
	public interface IPrimitiveExpression : IExpression {
		PrimitiveType PrimitiveType { get; }
		object PrimitiveValue { get; }
		object Value { get; }
		bool IsVerbatimString { get; }
	}
	public interface IBinaryOperatorExpression : IExpression {
		IExpression LeftSide { get; }
		IExpression RightSide { get; }
		BinaryOperatorType BinaryOperator { get; }
	}
	public interface ILogicalOperationExpression : IBinaryOperatorExpression {
		LogicalOperator LogicalOperator { get; }
	}
	public interface IRelationalOperationExpression : IBinaryOperatorExpression {
		RelationalOperator RelationalOperator { get; }
	}
	public interface IUnaryOperatorExpression : IExpression {
		IExpression Expression { get; }
		UnaryOperatorType UnaryOperator { get; }
	}
	public interface IUnaryIncrementExpression : IUnaryOperatorExpression { }
	public interface IUnaryDecrementExpression : IUnaryOperatorExpression { }
	public interface IAssignmentExpression : IExpression {
		IExpression LeftSide { get; }
		IExpression RightSide { get; }
		AssignmentOperatorType AssignmentOperator { get; }
	}
	public interface IParenthesizedExpression : IExpression {
		IExpression Expression { get; }
	}
	public interface IThisReferenceExpression : IExpression { }
	public interface IMyClassExpression : IThisReferenceExpression { }
	public interface IAwaitExpression : IExpression {
		IExpression SourceExpression { get; }
	}
	public interface IEmptyArgumentExpression : IExpression { }
	public interface IArgumentDirectionExpression : IExpression {
		ArgumentDirection Direction { get; }
		IExpression Expression { get; }
	}
	public interface IQueryableCollectionReferenceExpression : IExpression {
		IExpressionCollection AdditionalExpressions { get; }
	}
	public interface IQueryExpression : IExpression { }
	/// <summary>alias::Name (global::Name).</summary>
	public interface IQualifiedAliasExpression : IExpression {
		bool IsGlobal { get; }
	}
	public interface IMemberInitializerExpression : IExpression { }
	public interface IAnonymousMethodExpression : IExpression, IWithParameters, IWithParametersModifier { }
	public interface ILambdaExpression : IAnonymousMethodExpression { }
	public interface IAnonymousConstructorExpression : IAnonymousMethodExpression { }

	// statements
	public interface IVariableDeclarationStatement : IStatement, IVariableElement {
		bool IsLocal { get; }
		/// <summary>Declared without a type (var x = ..., Dim x = ... with inference, or an implicit Basic variable).</summary>
		bool IsImplicit { get; }
		bool HasIterationExpression { get; }
	}
	public interface IAssignmentStatement : IStatement {
		IExpression Expression { get; }
		IExpression LeftSide { get; }
		IExpression RightSide { get; }
		AssignmentOperatorType AssignmentOperator { get; }
	}
	public interface IBlockStatement : IStatement { }
	public interface ICallStatement : IStatement {
		IExpression CalledExpression { get; }
	}
	public interface IFakeStatement : IStatement { }
	public interface ICheckedStatement : IFakeStatement { }
	public interface IUncheckedStatement : IFakeStatement { }
	public interface IUnsafeStatement : IFakeStatement { }
	public interface IBreakStatement : IStatement { }
	public interface ICaseStatement : IStatement { }
	public interface ICaseClauseStatement : IStatement { }
	public interface IAttributeSectionElement : IElement { }

	// files, projects, solutions
	public interface ISourceFile : IElement {
		string FilePath { get; }
		/// <summary>The using aliases of the file (alias → full name).</summary>
		System.Collections.Specialized.NameValueCollection AliasList { get; }
	}
	public interface IProjectElement : IElement {
		string FilePath { get; }
		bool IsCaseSensitive();
		bool IsCaseSensitive(IElement element);
		bool SupportsRootNamespace { get; }
		string RootNamespace { get; }
		ProjectSourceModelCache SourceModel { get; }
		/// <summary>The project's language by name ("CSharp", "Basic").</summary>
		string Language { get; }
		/// <summary>A web site (files compiled by the server; no project file lists them).</summary>
		bool IsWebSite { get; }
		ISourceFileCollection GetAllFiles();
		SourceFile FindDiskFile(string fileName);
	}
	public interface ISolutionElement : IElement {
		string FilePath { get; }
		IResolvingCache ResolvingCache { get; }
		IProjectElementCollection Projects { get; }
	}

	// collections
	public interface IExpressionCollection : IEnumerable {
		int Count { get; }
		IExpression this[int index] { get; }
		int IndexOf(IElement element);
	}
	public interface ITypeReferenceExpressionCollection : IEnumerable {
		int Count { get; }
		ITypeReferenceExpression this[int index] { get; }
	}
	public interface IMemberElementCollection : IEnumerable {
		int Count { get; }
		IMemberElement this[int index] { get; }
	}
	public interface ITypeElementCollection : IEnumerable {
		int Count { get; }
		ITypeElement this[int index] { get; }
	}
	public interface INamespaceElementCollection : IEnumerable {
		int Count { get; }
		INamespaceElement this[int index] { get; }
	}
	public interface IParameterElementCollection : IEnumerable {
		int Count { get; }
		IParameterElement this[int index] { get; }
		int IndexOf(IElement element);
		bool Contains(IElement element);
	}
	public interface ITypeParameterCollection : IEnumerable {
		int Count { get; }
		ITypeParameter this[int index] { get; }
	}
	public interface ITypeParameterConstraintCollection : IEnumerable {
		int Count { get; }
		ITypeParameterConstraint this[int index] { get; }
	}
	public interface IAttributeElementCollection : IEnumerable {
		int Count { get; }
		IAttributeElement this[int index] { get; }
	}
	public interface ISourceFileCollection : IEnumerable {
		int Count { get; }
		ISourceFile this[int index] { get; }
	}
	public interface IProjectElementCollection : IEnumerable {
		int Count { get; }
		IProjectElement this[int index] { get; }
	}

	/// <summary>A file that is itself a project's source model cache.</summary>
	public interface IProjectSourceModelCache { }

	// modifiers: the setters the compact elements and converters call
	public interface ITypeElementModifier : IMemberElementModifier, IGenericElementModifier {
		void SetPrimaryAncestor(ITypeReferenceExpression type);
		void AddSecondaryAncestor(ITypeReferenceExpression type);
		void AddMember(IMemberElement member);
		void RemoveMember(IMemberElement member);
	}
	public interface IGenericElementModifier {
		void AddTypeParameter(ITypeParameter typeParameter);
		void InsertTypeParameter(int index, ITypeParameter typeParameter);
		void RemoveTypeParameter(ITypeParameter typeParameter);
	}
	public interface IWithParametersModifier {
		void AddParameter(IParameterElement parameter);
		void RemoveParameter(IParameterElement parameter);
		void InsertParameter(int index, IParameterElement parameter);
	}
	public interface IHasAttributesModifier {
		void AddAttribute(IAttributeElement attribute);
		void RemoveAttribute(IAttributeElement attribute);
	}
	public interface IMemberElementModifier : IHasAttributesModifier {
		void SetVisibility(MemberVisibility visibility);
		void SetIsStatic(bool value);
		void SetIsAbstract(bool value);
		void SetIsVirtual(bool value);
		void SetIsOverride(bool value);
		void SetIsSealed(bool value);
		void SetIsExtern(bool value);
		void SetIsReadOnly(bool value);
	}
	public interface IMethodElementModifier : IMemberElementModifier, IGenericElementModifier, IWithParametersModifier {
		void SetIsClassOperator(bool value);
		void SetIsImplicitCast(bool value);
		void SetIsExplicitCast(bool value);
	}
	public interface IPropertyElementModifier : IMemberElementModifier, IWithParametersModifier {
		void SetGetMethod(IMethodElement method);
		void SetSetMethod(IMethodElement method);
	}
	public interface IEventElementModifier : IMemberElementModifier {
		void SetAddMethod(IMethodElement method);
		void SetRemoveMethod(IMethodElement method);
	}
	public interface IParameterElementModifier : IHasAttributesModifier {
		void SetType(ITypeReferenceExpression type);
		void SetDirection(ArgumentDirection direction);
	}
	public interface IWithArgumentsModifier {
		void AddArgument(IExpression argument);
		void InsertArgument(int index, IExpression argument);
		void RemoveArgument(IExpression argument);
	}
	public interface ITypeParameterModifier {
		void SetDirection(TypeParameterDirection direction);
		void AddConstraint(ITypeParameterConstraint constraint);
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	public interface IAssemblyReference {
		string Name { get; }
		string FilePath { get; }
	}
	/// <summary>Where a declaration read from an assembly comes from.</summary>
	public interface IAssemblyModel {
		IAssemblyReference Assembly { get; }
	}
	public interface IHasArguments : IElement {
		ExpressionCollection Arguments { get; }
		int ArgumentsCount { get; }
		void AddArgument(Expression argument);
	}
	public interface IHasQualifier : IElement {
		Expression Qualifier { get; set; }
	}
	public interface ITypeCastExpression : IExpression {
		IExpression Target { get; }
		ITypeReferenceExpression TypeReference { get; }
	}
	public interface IConditionalTypeCast : IBinaryOperatorExpression { }
	public interface IBaseReferenceExpression : IExpression { }
	/// <summary>A using alias (using A = B;).</summary>
	public interface IAliasDeclaration : IElement {
		string Expression { get; }
	}
}
