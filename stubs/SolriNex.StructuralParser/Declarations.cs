// Stand-in for the add-in's declaration elements: namespaces, types, members, variables and parameters.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	public class Namespace : CodeElement, INamespaceElement {
		public Namespace() : base(LanguageElementType.Namespace, string.Empty) { }
		public Namespace(string name) : base(LanguageElementType.Namespace, name) { }
		public override string FullName {
			get {
				Namespace parent = ParentNamespace;
				return parent == null ? Name : parent.FullName + "." + Name;
			}
		}
		public IEnumerable<TypeDeclaration> Types {
			get {
				foreach (object node in Nodes)
					if (node is TypeDeclaration)
						yield return (TypeDeclaration)node;
			}
		}
		INamespaceElementCollection INamespaceElement.Namespaces { get { return new ElementCollection<INamespaceElement>(Nodes.ToArray(typeof(Namespace)) as IList ?? ChildrenOf<Namespace>()); } }
		ITypeElementCollection INamespaceElement.Types { get { return new ElementCollection<ITypeElement>(ChildrenOf<TypeDeclaration>()); } }
		internal ArrayList ChildrenOf<T>() {
			ArrayList result = new ArrayList();
			foreach (object node in Nodes)
				if (node is T)
					result.Add(node);
			return result;
		}
	}

	[Serializable]
	public class TypeDeclaration : AccessSpecifiedElement, ITypeElement {
		public TypeDeclaration() : base(LanguageElementType.TypeDeclaration, string.Empty) { }
		public TypeDeclaration(string name) : base(LanguageElementType.TypeDeclaration, name) { }
		public TypeDeclaration(LanguageElementType elementType, string name) : base(elementType, name) { }
		public override string FullName {
			get {
				TypeDeclaration parentType = ParentType;
				if (parentType != null)
					return parentType.FullName + "." + Name;
				Namespace parentNamespace = ParentNamespace;
				return parentNamespace == null ? Name : parentNamespace.FullName + "." + Name;
			}
		}
		TypeReferenceExpression _PrimaryAncestorType;
		public TypeReferenceExpression PrimaryAncestorType {
			get { return _PrimaryAncestorType; }
			set {
				_PrimaryAncestorType = value;
				if (value != null) value.Parent = this;
			}
		}
		public void SetPrimaryAncestor(TypeReferenceExpression ancestor) { PrimaryAncestorType = ancestor; }
		public List<TypeReferenceExpression> SecondaryAncestorTypes { get; } = new List<TypeReferenceExpression>();
		public void AddSecondaryAncestor(TypeReferenceExpression ancestor) {
			if (ancestor == null) return;
			ancestor.Parent = this;
			SecondaryAncestorTypes.Add(ancestor);
		}
		public IEnumerable<Member> Members {
			get {
				foreach (object node in Nodes)
					if (node is Member && !(node is TypeDeclaration))
						yield return (Member)node;
			}
		}
		public void AddMember(LanguageElement member) { AddNode(member); }
		public bool IsClass { get { return ElementType == LanguageElementType.Class; } }
		public bool IsInterface { get { return ElementType == LanguageElementType.Interface; } }
		public bool IsEnum { get { return ElementType == LanguageElementType.EnumDeclaration; } }
		public bool IsDelegate { get { return ElementType == LanguageElementType.Delegate; } }
		public bool IsTypeParameter { get { return false; } }
		/// <summary>The declarations of the ancestors that the resolver finds.</summary>
		public ITypeElement[] GetBaseTypes() { return GetBaseTypes(null); }
		public ITypeElement[] GetBaseTypes(ISourceTreeResolver resolver) {
			List<ITypeElement> result = new List<ITypeElement>();
			if (resolver == null)
				return result.ToArray();
			List<TypeReferenceExpression> ancestors = new List<TypeReferenceExpression>();
			if (PrimaryAncestorType != null)
				ancestors.Add(PrimaryAncestorType);
			ancestors.AddRange(SecondaryAncestorTypes);
			foreach (TypeReferenceExpression ancestor in ancestors) {
				ITypeElement type = resolver.ResolveType(ancestor) as ITypeElement;
				if (type != null)
					result.Add(type);
			}
			return result.ToArray();
		}
		public bool DescendsFrom(string fullTypeName) {
			foreach (ITypeElement type in GetBaseTypes(ParserServicesLink.Resolver))
				if (type.FullName == fullTypeName || type.DescendsFrom(fullTypeName))
					return true;
			return false;
		}
		public bool DescendsFrom(ITypeElement type) { return type != null && DescendsFrom(type.FullName); }
		/// <summary>True when this type is type or derives from it.</summary>
		public bool Is(ITypeElement type) { return type != null && (type == this || FullName == type.FullName || DescendsFrom(type)); }
		public bool Is(string fullTypeName) { return FullName == fullTypeName || DescendsFrom(fullTypeName); }
		/// <summary>True when this type is the named one or derives from it, its ancestors found by the resolver given.</summary>
		public bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			if (resolver == null)
				return Is(fullTypeName);
			if (FullName == fullTypeName)
				return true;
			foreach (ITypeElement type in GetBaseTypes(resolver))
				if (type.Is(resolver, fullTypeName))
					return true;
			return false;
		}
		public ITypeReferenceExpression PrimaryAncestor { get { return PrimaryAncestorType; } }
		public IEnumerable<LanguageElement> AllMembers {
			get {
				foreach (LanguageElement node in Nodes)
					if (node is Member)
						yield return node;
			}
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			TypeDeclaration type = source as TypeDeclaration;
			if (type == null) return;
			if (type.PrimaryAncestorType != null)
				PrimaryAncestorType = (TypeReferenceExpression)type.PrimaryAncestorType.Clone(options);
			foreach (TypeReferenceExpression ancestor in type.SecondaryAncestorTypes)
				AddSecondaryAncestor((TypeReferenceExpression)ancestor.Clone(options));
		}
		public ITypeReferenceExpressionCollection SecondaryAncestors { get { return new ElementCollection<ITypeReferenceExpression>(SecondaryAncestorTypes); } }
		IMemberElementCollection ITypeElement.Members { get { return new ElementCollection<IMemberElement>(new List<Member>(Members)); } }
		public IEnumerable<TypeDeclaration> NestedTypes {
			get {
				foreach (object node in Nodes)
					if (node is TypeDeclaration)
						yield return (TypeDeclaration)node;
			}
		}
		ITypeParameterCollection IGenericElement.TypeParameters { get { return new ElementCollection<ITypeParameter>(TypeParameters); } }
		IGenericElement IGenericElement.GenericTemplate { get { return null; } }
		void ITypeElementModifier.SetPrimaryAncestor(ITypeReferenceExpression type) { PrimaryAncestorType = type as TypeReferenceExpression; }
		void ITypeElementModifier.AddSecondaryAncestor(ITypeReferenceExpression type) { AddSecondaryAncestor(type as TypeReferenceExpression); }
		void ITypeElementModifier.AddMember(IMemberElement member) { AddMember(member as LanguageElement); }
		void ITypeElementModifier.RemoveMember(IMemberElement member) { RemoveNode(member as LanguageElement); }
	}
	/// <summary>A Basic module (a class whose members are all shared).</summary>
	[Serializable]
	public class Module : TypeDeclaration, IModuleElement {
		public Module() : base(LanguageElementType.Module, string.Empty) { }
		public Module(string name) : base(LanguageElementType.Module, name) { }
	}
	/// <summary>A member of an enumeration, with its value.</summary>
	[Serializable]
	public class EnumElement : Member, IEnumElement {
		public EnumElement() : base(LanguageElementType.EnumElement, string.Empty) { }
		public EnumElement(string name, Expression value) : base(LanguageElementType.EnumElement, name) {
			if (value != null) AddDetailNode(value);
		}
		public Expression ValueExpression { get { return DetailNodeCount > 0 ? DetailNodes[0] as Expression : null; } }
	}
	[Serializable]
	public class Class : TypeDeclaration, IClassElement {
		public Class() : base(LanguageElementType.Class, string.Empty) { }
		public Class(string name) : base(LanguageElementType.Class, name) { }
	}
	[Serializable]
	public class Struct : TypeDeclaration, IStructElement {
		public Struct() : base(LanguageElementType.Struct, string.Empty) { }
		public Struct(string name) : base(LanguageElementType.Struct, name) { }
	}
	[Serializable]
	public class Interface : TypeDeclaration, IInterfaceElement {
		public Interface() : base(LanguageElementType.Interface, string.Empty) { }
		public Interface(string name) : base(LanguageElementType.Interface, name) { }
	}
	[Serializable]
	public class Enumeration : TypeDeclaration, IEnumerationElement {
		public Enumeration() : base(LanguageElementType.EnumDeclaration, string.Empty) { }
		public Enumeration(string name) : base(LanguageElementType.EnumDeclaration, name) { }
	}
	[Serializable]
	public class DelegateDefinition : TypeDeclaration, IDelegateElement {
		public DelegateDefinition() : base(LanguageElementType.Delegate, string.Empty) { }
		public DelegateDefinition(string name) : base(LanguageElementType.Delegate, name) { }
		public List<Param> Parameters {
			get {
				List<Param> result = new List<Param>();
				foreach (object detail in DetailNodes)
					if (detail is Param)
						result.Add((Param)detail);
				return result;
			}
		}
		IParameterElementCollection IWithParameters.Parameters { get { return new ElementCollection<IParameterElement>(Parameters); } }
	}

	/// <summary>A lambda parameter written without a type.</summary>
	[Serializable]
	public class LambdaImplicitlyTypedParam : Param {
		public LambdaImplicitlyTypedParam() { }
		public LambdaImplicitlyTypedParam(string name) : base(name) { }
	}
	[Serializable]
	public class MethodPrototype : Method, IMethodPrototypeElement {
		public MethodPrototype() { SetElementType(LanguageElementType.ProcedurePrototype); }
		public MethodPrototype(string name) : this() { Name = name; }
	}
	/// <summary>An accessor of a property or event.</summary>
	[Serializable]
	public class PropertyAccessor : Method {
		public PropertyAccessor() { }
		public PropertyAccessor(string name) : base(name) { }
	}
	[Serializable]
	public class Get : PropertyAccessor {
		public Get() : base("get") { }
	}
	[Serializable]
	public class Set : PropertyAccessor {
		public Set() : base("set") { }
	}
	/// <summary>An accessor of an event (add, remove).</summary>
	[Serializable]
	public class EventAccessor : PropertyAccessor {
		public EventAccessor() { }
		public EventAccessor(string name) : base(name) { }
	}
	[Serializable]
	public class EventAdd : EventAccessor {
		public EventAdd() : base("add") { }
	}
	[Serializable]
	public class EventRemove : EventAccessor {
		public EventRemove() : base("remove") { }
	}
	[Serializable]
	public class TypeParameterConstraintCollection : List<TypeParameterConstraint> { }
	[Serializable]
	public class ClassTypeParameterConstraint : TypeParameterConstraint, IClassTypeParameterConstraint {
		public ClassTypeParameterConstraint() : base(LanguageElementType.ClassTypeParameterConstraint, "class") { }
		public ClassTypeParameterConstraint(string name, SourceRange range) : this() { SetRange(range); }
	}
	[Serializable]
	public class NewTypeParameterConstraint : TypeParameterConstraint, INewTypeParameterConstraint {
		public NewTypeParameterConstraint() : base(LanguageElementType.NewTypeParameterConstraint, "new()") { }
		public NewTypeParameterConstraint(string name, SourceRange range) : this() { SetRange(range); }
	}

	[Serializable]
	public class TypeParameter : TypeDeclaration, ITypeParameter, ITypeParameterModifier {
		public TypeParameter() : base(LanguageElementType.TypeParameter, string.Empty) { }
		public TypeParameter(string name) : base(LanguageElementType.TypeParameter, name) { }
		public TypeParameterDirection Direction { get; set; }
		/// <summary>The type the parameter stands for in an activated generic (null in the template).</summary>
		public TypeReferenceExpression ActivatedType { get; set; }
		ITypeReferenceExpression ITypeParameter.ActivatedType { get { return ActivatedType; } }
		TypeParameterConstraintCollection _Constraints = new TypeParameterConstraintCollection();
		public TypeParameterConstraintCollection Constraints {
			get { return _Constraints; }
			set {
				_Constraints = value ?? new TypeParameterConstraintCollection();
				foreach (TypeParameterConstraint constraint in _Constraints)
					constraint.Parent = this;
			}
		}
		public void AddConstraint(TypeParameterConstraint constraint) {
			if (constraint == null) return;
			constraint.Parent = this;
			Constraints.Add(constraint);
		}
		public override string FullName { get { return Name; } }
		ITypeParameterConstraintCollection ITypeParameter.Constraints { get { return new ElementCollection<ITypeParameterConstraint>(Constraints); } }
		void ITypeParameterModifier.SetDirection(TypeParameterDirection direction) { Direction = direction; }
		void ITypeParameterModifier.AddConstraint(ITypeParameterConstraint constraint) { AddConstraint(constraint as TypeParameterConstraint); }
	}
	[Serializable]
	public class TypeParameterConstraint : CodeElement, ITypeParameterConstraint {
		public TypeParameterConstraint() { }
		public TypeParameterConstraint(LanguageElementType elementType, string name) : base(elementType, name) { }
	}
	[Serializable]
	public class NamedTypeParameterConstraint : TypeParameterConstraint, INamedTypeParameterConstraint {
		public NamedTypeParameterConstraint() : base(LanguageElementType.NamedTypeParameterConstraint, string.Empty) { }
		public NamedTypeParameterConstraint(TypeReferenceExpression type) : base(LanguageElementType.NamedTypeParameterConstraint, type == null ? string.Empty : type.Name) {
			TypeReference = type;
			if (type != null) AddDetailNode(type);
		}
		public TypeReferenceExpression TypeReference { get; set; }
		ITypeReferenceExpression INamedTypeParameterConstraint.TypeReference { get { return TypeReference; } }
	}

	/// <summary>A member with a parameter list (detail nodes).</summary>
	[Serializable]
	public class MemberWithParameters : Member, IWithParametersModifier, IHasParameters {
		public MemberWithParameters() { }
		public MemberWithParameters(LanguageElementType elementType, string name) : base(elementType, name) { }
		/// <summary>The parameters (detail nodes), in order; adding to the collection adds a parameter.</summary>
		public LanguageElementCollection Parameters {
			get {
				List<LanguageElement> parameters = new List<LanguageElement>();
				foreach (object detail in DetailNodes)
					if (detail is Param)
						parameters.Add((Param)detail);
				return LanguageElementCollection.ParametersOf(this, parameters);
			}
		}
		public int ParameterCount { get { return Parameters.Count; } }
		public Param GetParameter(int index) { return index >= 0 && index < ParameterCount ? (Param)Parameters[index] : null; }
		public void AddParameter(Param parameter) {
			if (parameter == null) return;
			AddDetailNode(parameter);
		}
		public void InsertParameter(int index, Param parameter) {
			if (parameter == null) return;
			LanguageElementCollection parameters = Parameters;
			if (index >= parameters.Count)
				AddDetailNode(parameter);
			else
				DetailNodes.Insert(DetailNodes.IndexOf(parameters[index]), parameter);
		}
		public void AddParameters(IEnumerable parameters) {
			foreach (Param parameter in parameters)
				AddParameter(parameter);
		}
		public void RemoveParameter(Param parameter) { RemoveDetailNode(parameter); }
		public void RemoveParameters() {
			foreach (Param parameter in Parameters)
				RemoveDetailNode(parameter);
		}
		public void RemoveParameters(IEnumerable parameters) {
			foreach (Param parameter in parameters)
				RemoveDetailNode(parameter);
		}
		void IWithParametersModifier.AddParameter(IParameterElement parameter) { AddParameter(parameter as Param); }
		void IWithParametersModifier.RemoveParameter(IParameterElement parameter) { RemoveParameter(parameter as Param); }
		void IWithParametersModifier.InsertParameter(int index, IParameterElement parameter) { InsertParameter(index, parameter as Param); }
	}

	[Serializable]
	public class Method : MemberWithParameters, IMethodElement, IMethodElementModifier {
		public Method() : base(LanguageElementType.Method, string.Empty) { }
		public Method(string name) : base(LanguageElementType.Method, name) { }
		public Method(string memberType, string name) : base(LanguageElementType.Method, name) { MemberType = memberType; }
		public MethodTypeEnum MethodType { get; set; }
		public bool IsConstructor { get { return MethodType == MethodTypeEnum.Constructor; } }
		public bool IsDestructor { get { return MethodType == MethodTypeEnum.Destructor; } }
		bool _IsClassOperator;
		public bool IsClassOperator { get { return MethodType == MethodTypeEnum.Operator || _IsClassOperator; } }
		public bool IsImplicitCast { get; set; }
		/// <summary>Declared unsafe (it works with pointers).</summary>
		public bool IsUnsafe { get; set; }
		public bool IsExplicitCast { get; set; }
		/// <summary>The operator a class operator method overloads (op_Addition: +).</summary>
		public OperatorType OverloadsOperator { get; set; }
		void IMethodElementModifier.SetIsClassOperator(bool value) { _IsClassOperator = value; }
		void IMethodElementModifier.SetIsImplicitCast(bool value) { IsImplicitCast = value; }
		void IMethodElementModifier.SetIsExplicitCast(bool value) { IsExplicitCast = value; }
		public bool IsExtensionMethod() { return ParameterCount > 0 && GetParameter(0).IsExtensionParam; }
		public bool HasYieldStatements {
			get {
				foreach (LanguageElement element in AllDescendants())
					if (element.ElementType == LanguageElementType.Yield || element.ElementType == LanguageElementType.YieldBreak)
						return true;
				return false;
			}
		}
		/// <summary>Whether the generator writes a body (braces) even when there are no statements.</summary>
		public bool GenerateCodeBlock { get; set; }
		public TypeDeclaration GetParentClass() { return ParentType; }
		public TypeReferenceExpression ReturnType { get { return MemberTypeReference; } }
		/// <summary>The range of the method's body statements.</summary>
		public SourceRange BlockCodeRange {
			get {
				SourceRange result = SourceRange.Empty;
				foreach (LanguageElement node in Nodes)
					result = result.Union(node.Range);
				return result;
			}
		}
		public TypeReferenceExpression Type { get { return MemberTypeReference; } }
		ITypeReferenceExpression IMethodElement.Type { get { return MemberTypeReference; } }
		public override string Signature {
			get {
				List<string> types = new List<string>();
				foreach (Param parameter in Parameters)
					types.Add(parameter.MemberType);
				return Name + "(" + string.Join(",", types) + ")";
			}
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			Method method = source as Method;
			if (method == null) return;
			MethodType = method.MethodType;
			_IsClassOperator = method._IsClassOperator;
			IsImplicitCast = method.IsImplicitCast;
			IsUnsafe = method.IsUnsafe;
			IsExplicitCast = method.IsExplicitCast;
			OverloadsOperator = method.OverloadsOperator;
		}
		IParameterElementCollection IWithParameters.Parameters { get { return Parameters; } }
		ITypeParameterCollection IGenericElement.TypeParameters { get { return new ElementCollection<ITypeParameter>(TypeParameters); } }
		IGenericElement IGenericElement.GenericTemplate { get { return null; } }
		ITypeReferenceExpression IMethodElement.ReturnType { get { return ReturnType; } }
	}

	[Serializable]
	public class Property : MemberWithParameters, IPropertyElement, IPropertyElementModifier {
		public Property() : base(LanguageElementType.Property, string.Empty) { }
		public Property(string name) : base(LanguageElementType.Property, name) { }
		public bool HasGetter { get { return FindAccessor("get") != null; } }
		public bool HasSetter { get { return FindAccessor("set") != null; } }
		public bool IsWriteOnly { get { return HasSetter && !HasGetter; } }
		Method FindAccessor(string name) {
			foreach (object node in Nodes)
				if (node is Method && ((Method)node).Name == name)
					return (Method)node;
			return null;
		}
		public Method GetMethod { get { return FindAccessor("get"); } }
		public Method SetMethod { get { return FindAccessor("set"); } }
		IMethodElement IPropertyElement.GetMethod { get { return GetMethod; } }
		IMethodElement IPropertyElement.SetMethod { get { return SetMethod; } }
		public bool IsIndexed { get { return Parameters.Count > 0; } }
		public bool IsAutoImplemented { get; set; }
		public Get Getter { get; set; }
		public Set Setter { get; set; }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			Property property = source as Property;
			if (property == null) return;
			IsAutoImplemented = property.IsAutoImplemented;
			foreach (LanguageElement node in Nodes) {
				if (node.Name == "get") Getter = node as Get;
				else if (node.Name == "set") Setter = node as Set;
			}
		}
		IParameterElementCollection IWithParameters.Parameters { get { return Parameters; } }
		IMethodElement IPropertyElement.Getter { get { return Getter; } }
		IMethodElement IPropertyElement.Setter { get { return Setter; } }
		void IPropertyElementModifier.SetGetMethod(IMethodElement method) { Getter = SetAccessor(Getter, method as Get); }
		void IPropertyElementModifier.SetSetMethod(IMethodElement method) { Setter = SetAccessor(Setter, method as Set); }
		T SetAccessor<T>(T old, T accessor) where T : PropertyAccessor {
			if (old != null) RemoveNode(old);
			if (accessor != null) AddNode(accessor);
			return accessor;
		}
	}

	[Serializable]
	public class Event : Member, IEventElement, IEventElementModifier {
		public Event() : base(LanguageElementType.Event, string.Empty) { }
		public Event(string name) : base(LanguageElementType.Event, name) { }
		public Method AddMethod { get; set; }
		public Method RemoveMethod { get; set; }
		public EventAccessor Adder { get { return AddMethod as EventAccessor; } }
		public EventAccessor Remover { get { return RemoveMethod as EventAccessor; } }
		IMethodElement IEventElement.AddMethod { get { return AddMethod; } }
		IMethodElement IEventElement.RemoveMethod { get { return RemoveMethod; } }
		void IEventElementModifier.SetAddMethod(IMethodElement method) { AddMethod = SetAccessor(AddMethod, method as Method); }
		void IEventElementModifier.SetRemoveMethod(IMethodElement method) { RemoveMethod = SetAccessor(RemoveMethod, method as Method); }
		Method SetAccessor(Method old, Method accessor) {
			if (old != null) RemoveNode(old);
			if (accessor != null) AddNode(accessor);
			return accessor;
		}
	}

	[Serializable]
	public class BaseVariable : Member, IVariableElement, ILocalDeclaration {
		public BaseVariable() : base(LanguageElementType.Variable, string.Empty) { }
		public BaseVariable(LanguageElementType elementType, string name) : base(elementType, name) { }
		public bool IsImplicitlyTyped { get; set; }
		public virtual bool IsImplicit { get { return IsImplicitlyTyped; } }
		/// <summary>A server tag of a page or a XAML element, standing as a field of the page's class.</summary>
		public bool IsAspxTag { get; set; }
		/// <summary>The tag has runat="server".</summary>
		public bool IsRunAtServer { get; set; }
		public bool IsLocal { get { return Parent != null && !(Parent is TypeDeclaration); } }
		/// <summary>The initial value, if any (a detail node).</summary>
		public Expression Expression {
			get {
				foreach (object detail in DetailNodes)
					if (detail is Expression)
						return (Expression)detail;
				return null;
			}
			set { SetExpression(value); }
		}
		public void SetExpression(Expression expression) {
			Expression old = Expression;
			if (old != null)
				RemoveDetailNode(old);
			if (expression != null)
				AddDetailNode(expression);
		}
		public TypeReferenceExpression Type { get { return MemberTypeReference; } }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			BaseVariable variable = source as BaseVariable;
			if (variable == null) return;
			IsImplicitlyTyped = variable.IsImplicitlyTyped;
		}
		IExpression IVariableElement.Expression { get { return Expression; } }
		ITypeReferenceExpression IHasType.Type { get { return MemberTypeReference; } }
	}
	[Serializable]
	public class Variable : InitializedValue, ILocalDeclaration, IVariableDeclarationStatement, IFieldElement {
		Variable _PreviousVariable;
		Variable _NextVariable;
		/// <summary>The variables declared together with this one (int a, b;) are chained.</summary>
		public Variable PreviousVariable { get { return _PreviousVariable; } }
		public Variable NextVariable { get { return _NextVariable; } }
		public void SetPreviousVariable(Variable variable) { _PreviousVariable = variable; }
		public void SetNextVariable(Variable variable) { _NextVariable = variable; }
		public bool IsInDeclarationList { get { return _PreviousVariable != null || _NextVariable != null; } }
		/// <summary>True for a loop variable of a foreach (its value comes from the iteration).</summary>
		public bool HasIterationExpression { get { return Parent is ForEach && ((ForEach)Parent).LoopVariable == this; } }
		public Variable() : base(LanguageElementType.Variable, string.Empty) { }
		public Variable(string name) : base(LanguageElementType.Variable, name) { }
		public Variable(string type, string name) : base(LanguageElementType.Variable, name) { MemberType = type; }
		protected Variable(LanguageElementType elementType, string name) : base(elementType, name) { }
		/// <summary>A variable declared in a type (as the declarations read from an assembly) is a field.</summary>
		bool IFieldElement.IsField { get { return Parent is TypeDeclaration; } }
		bool IFieldElement.IsAspxTag { get { return IsAspxTag; } }
	}
	/// <summary>A constant, with its value.</summary>
	[Serializable]
	public class Const : Variable {
		public Const() : base(LanguageElementType.Const, string.Empty) { IsConst = true; }
		public Const(string name) : base(LanguageElementType.Const, name) { IsConst = true; }
		public Expression Value {
			get { return Expression; }
			set { SetExpression(value); }
		}
	}
	/// <summary>A variable that can hold an initial value.</summary>
	[Serializable]
	public class InitializedValue : BaseVariable {
		public InitializedValue() { }
		public InitializedValue(LanguageElementType elementType, string name) : base(elementType, name) { }
	}
	[Serializable]
	public class InitializedVariable : Variable {
		public InitializedVariable() : base(LanguageElementType.InitializedVariable, string.Empty) { }
		public InitializedVariable(string name) : base(LanguageElementType.InitializedVariable, name) { }
		public InitializedVariable(string type, string name) : base(LanguageElementType.InitializedVariable, name) { MemberType = type; }
		public InitializedVariable(string type, string name, Expression expression) : this(type, name) { SetExpression(expression); }
	}
	/// <summary>A field of a type.</summary>
	[Serializable]
	public class Field : BaseVariable, IFieldElement {
		bool IFieldElement.IsLocal { get { return false; } }
		bool IFieldElement.IsField { get { return true; } }
		bool IFieldElement.IsAspxTag { get { return IsAspxTag; } }
		public Field() : base(LanguageElementType.Field, string.Empty) { }
		public Field(string name) : base(LanguageElementType.Field, name) { }
	}
	[Serializable]
	public class Param : BaseVariable, IParameterElement, ILocalDeclaration, IParameterElementModifier {
		public Param() : base(LanguageElementType.Param, string.Empty) { }
		public Param(string name) : base(LanguageElementType.Param, name) { }
		public Param(string type, string name) : base(LanguageElementType.Param, name) { MemberType = type; }
		public bool IsArgList { get { return Name == "__arglist"; } }
		public ArgumentDirection Direction { get; set; }
		public bool IsParamArray { get { return Direction == ArgumentDirection.ParamArray; } }
		bool _IsOptional;
		public bool IsOptional {
			get { return _IsOptional || DefaultValue != null; }
			set { _IsOptional = value; }
		}
		public Expression DefaultValueExpression {
			get { return DefaultValue; }
			set { SetExpression(value); }
		}
		void IParameterElementModifier.SetType(ITypeReferenceExpression type) { MemberTypeReference = type as TypeReferenceExpression; }
		void IParameterElementModifier.SetDirection(ArgumentDirection direction) { Direction = direction; }
		public bool IsExtensionParam { get; set; }
		public bool IsOutParam { get { return Direction == ArgumentDirection.Out; } }
		public override bool IsImplicit { get { return MemberTypeReference == null; } }
		public Expression DefaultValue { get { return Expression; } }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			Param parameter = source as Param;
			if (parameter == null) return;
			Direction = parameter.Direction;
			IsExtensionParam = parameter.IsExtensionParam;
			_IsOptional = parameter._IsOptional;
		}
		IExpression IParameterElement.DefaultValue { get { return DefaultValue; } }
	}
	/// <summary>The first parameter of a C# extension method (this T name).</summary>
	[Serializable]
	public class ExtensionMethodParam : Param, IExtensionMethodParam {
		public ExtensionMethodParam() { }
		public ExtensionMethodParam(string name) : base(name) { }
	}

	/// <summary>A using directive (using System.IO;); with an alias (using IO = System.IO;) it is an alias declaration.</summary>
	[Serializable]
	public class NamespaceReference : CodeElement, INamespaceReference {
		public NamespaceReference() : base(LanguageElementType.NamespaceReference, string.Empty) { }
		public NamespaceReference(string name) : base(LanguageElementType.NamespaceReference, name) { }
		public string Alias { get; set; }
		public bool IsAlias { get { return !string.IsNullOrEmpty(Alias); } }
	}
	/// <summary>using Alias = Namespace.Or.Type; (its name is the alias).</summary>
	[Serializable]
	public class AliasDeclaration : NamespaceReference, IAliasDeclaration {
		public AliasDeclaration() { }
		public AliasDeclaration(string alias, string expression) : base(expression) {
			Alias = alias;
			Expression = expression;
		}
		public override string Name { get { return Alias ?? base.Name; } set { Alias = value; } }
		public string Expression { get; set; }
	}

	/// <summary>extern alias Name; with the assemblies it stands for.</summary>
	[Serializable]
	public class ExternAliasDeclaration : CodeElement, IExternAlias {
		readonly IElementCollection _References = new IElementCollection();
		public ExternAliasDeclaration() : base(LanguageElementType.ExternAlias, string.Empty) { }
		public ExternAliasDeclaration(string name) : base(LanguageElementType.ExternAlias, name) { }
		/// <summary>The assembly references compiled under this alias.</summary>
		public IElementCollection References { get { return _References; } }
	}

	[Serializable]
	public class Attribute : CodeElement, IAttributeElement {
		public Attribute() : base(LanguageElementType.Attribute, string.Empty) { }
		public Attribute(string name) : base(LanguageElementType.Attribute, name) { }
		public AttributeTargetType TargetType { get; set; }
		public IEnumerable<Expression> Arguments {
			get {
				foreach (object node in DetailNodes)
					if (node is Expression)
						yield return (Expression)node;
			}
		}
		IExpressionCollection IWithArguments.Args { get { return new ElementCollection<IExpression>(new List<Expression>(Arguments)); } }
		Expression _Qualifier;
		/// <summary>What the attribute's name is qualified by (System.Runtime.InteropServices for DllImport), or null.</summary>
		public Expression Qualifier {
			get { return _Qualifier; }
			set {
				_Qualifier = value;
				if (value != null) value.Parent = this;
			}
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			Attribute attribute = source as Attribute;
			if (attribute == null) return;
			TargetType = attribute.TargetType;
			if (attribute.Qualifier != null) Qualifier = (Expression)attribute.Qualifier.Clone(options);
		}
		IExpression IWithSource.Source { get { return Qualifier; } }
		void IWithArgumentsModifier.AddArgument(IExpression argument) { AddDetailNode(argument as Expression); }
		void IWithArgumentsModifier.InsertArgument(int index, IExpression argument) {
			if (argument is Expression) DetailNodes.Insert(Math.Min(index, DetailNodeCount), argument);
		}
		void IWithArgumentsModifier.RemoveArgument(IExpression argument) { RemoveDetailNode(argument as Expression); }
	}
	[Serializable]
	public class AttributeSection : CodeElement, IAttributeSectionElement {
		public AttributeSection() : base(LanguageElementType.Attribute, string.Empty) { }
		public void AddAttribute(Attribute attribute) { AddNode(attribute); }
	}
}
