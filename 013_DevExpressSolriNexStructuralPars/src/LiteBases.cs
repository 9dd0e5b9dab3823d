// Missing own part: the compact elements' bases that the Lite*.cs files derive from (expression, member, class, parameters,
// type parameters, type references, the local the resolver creates) and their typed collections.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Base of the compact expressions.</summary>
	[Serializable]
	public abstract class LiteExpression : LiteSolidElement, IExpression {
		protected LiteExpression() { }
		protected LiteExpression(string name) : base(name) { }
		/// <summary>This expression's own part of a dotted signature: its name, with type arguments where it has them.</summary>
		public virtual string GetSignaturePart() { return Name; }
		/// <summary>
		/// Forwards to the IElement overload by casting, so both comparisons behave alike.
		/// </summary>
		public bool IsIdenticalTo(IExpression expression) { return IsIdenticalTo((IElement)expression); }
		/// <summary>
		/// Uses the shared resolver from ParserServices; the overload taking a resolver does the
		/// work.
		/// </summary>
		public virtual bool Is(string fullTypeName) { return Is(ParserServices.SourceTreeResolver, fullTypeName); }
		/// <summary>
		/// A null type gives false without resolving; otherwise only the type's full name is passed
		/// on.
		/// </summary>
		public virtual bool Is(ITypeElement type) { return type != null && Is(type.FullName); }
		public virtual bool Is(Type type) { return type != null && Is(type.FullName); }
		/// <summary>True when the expression's type is the named type or derives from it.</summary>
		public virtual bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			// A missing resolver, or an expression that does not resolve to a type element, gives
			// false. Derivation is then decided by the resolved type's own Is.
			ITypeElement type = resolver == null ? null : resolver.ResolveExpression(this) as ITypeElement;
			return type != null && type.Is(resolver, fullTypeName);
		}
	}

	/// <summary>Base of the compact members: visibility, modifiers and the member's type.</summary>
	[Serializable]
	public abstract class LiteMemberElement : LiteSolidElement, IMemberElement, IMemberElementModifier {
		/// <summary>
		/// Bit positions inside _Modifiers: eight flags at bits 0 to 7, which fill one byte
		/// exactly.
		/// </summary>
		const int StaticBit = 0, AbstractBit = 1, VirtualBit = 2, OverrideBit = 3, SealedBit = 4, NewBit = 5, ExternBit = 6, ReadOnlyBit = 7;
		/// <summary>
		/// All eight modifier flags are packed into this byte; IsPartial is kept apart in its own
		/// field.
		/// </summary>
		byte _Modifiers;
		bool _IsPartial;
		MemberVisibility _Visibility;
		/// <summary>
		/// The member's type reference, owned by the member: whatever is stored here through
		/// SetMemberType has its parent set to this member.
		/// </summary>
		LiteTypeReferenceExpression _MemberTypeReference;

		protected LiteMemberElement() { }
		protected LiteMemberElement(string name) : base(name) { }

		public MemberVisibility Visibility { get { return _Visibility; } set { _Visibility = value; } }
		public bool IsStatic { get { return Get(StaticBit); } set { Set(StaticBit, value); } }
		public bool IsAbstract { get { return Get(AbstractBit); } set { Set(AbstractBit, value); } }
		public bool IsVirtual { get { return Get(VirtualBit); } set { Set(VirtualBit, value); } }
		public bool IsOverride { get { return Get(OverrideBit); } set { Set(OverrideBit, value); } }
		public bool IsSealed { get { return Get(SealedBit); } set { Set(SealedBit, value); } }
		public bool IsNew { get { return Get(NewBit); } set { Set(NewBit, value); } }
		public bool IsExtern { get { return Get(ExternBit); } set { Set(ExternBit, value); } }
		public bool IsReadOnly { get { return Get(ReadOnlyBit); } set { Set(ReadOnlyBit, value); } }
		public bool IsPartial { get { return _IsPartial; } set { _IsPartial = value; } }
		/// <summary>
		/// Reads or writes one flag through LiteElementHelper. For example, IsVirtual = true sets
		/// bit 2 and leaves the other bits as they are.
		/// </summary>
		bool Get(int bit) { return LiteElementHelper.BitIsSet(_Modifiers, bit); }
		void Set(int bit, bool value) { LiteElementHelper.ChangeBit(ref _Modifiers, bit, value); }
		/// <summary>
		/// The explicit modifier setters forward to the public properties, so both paths change the
		/// same bits.
		/// </summary>
		void IMemberElementModifier.SetVisibility(MemberVisibility visibility) { Visibility = visibility; }
		void IMemberElementModifier.SetIsStatic(bool value) { IsStatic = value; }
		void IMemberElementModifier.SetIsAbstract(bool value) { IsAbstract = value; }
		void IMemberElementModifier.SetIsVirtual(bool value) { IsVirtual = value; }
		void IMemberElementModifier.SetIsOverride(bool value) { IsOverride = value; }
		void IMemberElementModifier.SetIsSealed(bool value) { IsSealed = value; }
		void IMemberElementModifier.SetIsExtern(bool value) { IsExtern = value; }
		void IMemberElementModifier.SetIsReadOnly(bool value) { IsReadOnly = value; }
		/// <summary>Compact elements from source keep no attributes.</summary>
		void IHasAttributesModifier.AddAttribute(IAttributeElement attribute) { }
		void IHasAttributesModifier.RemoveAttribute(IAttributeElement attribute) { }

		/// <summary>
		/// Always the shared empty collection, which matches adding attributes doing nothing.
		/// </summary>
		public IAttributeElementCollection Attributes { get { return EmptyLiteElements.EmptyIAttributeElementCollection; } }
		public ITypeReferenceExpression MemberTypeReference {
			get { return _MemberTypeReference; }
			// Only compact type references are kept. Any other ITypeReferenceExpression becomes
			// null through the as cast and clears the member type.
			set { SetMemberType(value as LiteTypeReferenceExpression); }
		}
		/// <summary>
		/// Parents the new reference to this member; a null argument just clears the field.
		/// </summary>
		internal void SetMemberType(LiteTypeReferenceExpression type) {
			_MemberTypeReference = type;
			if (type != null)
				type.SetParent(this);
		}
		/// <summary>
		/// Returns an empty string, not null, when there is no type. Otherwise it returns the
		/// reference's full signature, such as List&lt;System.Int32&gt;.
		/// </summary>
		public string MemberType { get { return _MemberTypeReference == null ? string.Empty : _MemberTypeReference.FullSignature; } }
		public virtual string Signature { get { return FullName; } }
		public virtual bool IsTypeDeclaration { get { return false; } }

		/// <summary>True when the member's type is the named type or derives from it.</summary>
		public virtual bool Is(string fullTypeName) { return Is(ParserServices.SourceTreeResolver, fullTypeName); }
		public virtual bool Is(ITypeElement type) { return type != null && Is(type.FullName); }
		public virtual bool Is(Type type) { return type != null && Is(type.FullName); }
		public virtual bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			// Unlike the expression version, this resolves the member's declared type through
			// ResolveElementType.
			ITypeElement type = resolver == null ? null : resolver.ResolveElementType(this) as ITypeElement;
			return type != null && type.Is(resolver, fullTypeName);
		}

		/// <summary>
		/// The type reference is the only child here. Subclasses yield these first and then append
		/// their own.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			if (_MemberTypeReference != null)
				yield return _MemberTypeReference;
		}
		protected override void Accept(IElementVisitor visitor) {
			if (_MemberTypeReference != null)
				visitor.Visit(_MemberTypeReference);
		}
		public override void AddChild(LiteElement element) {
			// Only the first type reference is taken; later ones, and any other element, are
			// dropped silently.
			if (element is LiteTypeReferenceExpression && _MemberTypeReference == null)
				SetMemberType((LiteTypeReferenceExpression)element);
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			// Replacement happens only when the old element is the current type reference;
			// anything else is ignored.
			if (oldElement != null && oldElement == _MemberTypeReference)
				SetMemberType(newElement as LiteTypeReferenceExpression);
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteMemberElement member = source as LiteMemberElement;
			if (member == null)
				return;
			// The packed byte, the partial flag and the visibility are copied as values. The type
			// reference is cloned so the copy owns its own node.
			_Modifiers = member._Modifiers;
			_IsPartial = member._IsPartial;
			_Visibility = member._Visibility;
			if (member._MemberTypeReference != null)
				SetMemberType(member._MemberTypeReference.Clone(options) as LiteTypeReferenceExpression);
		}
		/// <summary>
		/// Stream order is base data, modifier byte, partial flag, visibility as an Int32, then the
		/// type reference. ReadData must read in exactly this order, so any change here needs the
		/// same change there.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			writer.Write(_Modifiers);
			writer.Write(_IsPartial);
			writer.Write((int)_Visibility);
			Write(writer, _MemberTypeReference);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_Modifiers = reader.ReadByte();
			_IsPartial = reader.ReadBoolean();
			_Visibility = (MemberVisibility)reader.ReadInt32();
			// The type is read back through SetMemberType, so it is parented to this member.
			SetMemberType(Read(reader, FirstSourceFile) as LiteTypeReferenceExpression);
		}
	}

	[Serializable]
	internal class LiteClassElement : LiteTypeElement, IClassElement {
		public LiteClassElement() { }
		public LiteClassElement(string name) : base(name) { }
		/// <summary>
		/// Builds a fresh instance of the concrete type and fills it through CloneDataFrom, so the
		/// clone keeps the concrete type; the other elements below repeat this.
		/// </summary>
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteClassElement result = new LiteClassElement();
			result.CloneDataFrom(this, options);
			return result;
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.Class; } }
		public override int ImageIndex { get { return 0; } }
	}

	/// <summary>A type parameter (T of List&lt;T&gt;) with its constraints.</summary>
	[Serializable]
	internal class LiteTypeParameterElement : LiteTypeElement, ITypeParameter {
		/// <summary>
		/// Created when the first constraint is added; null means the parameter has none.
		/// </summary>
		LiteTypeParameterConstraintCollection _Constraints;
		TypeParameterDirection _Direction;
		/// <summary>
		/// Both constructors mark the element as a type parameter.
		/// </summary>
		public LiteTypeParameterElement() { IsTypeParameter = true; }
		public LiteTypeParameterElement(string name) : base(name) { IsTypeParameter = true; }
		public TypeParameterDirection Direction { get { return _Direction; } set { _Direction = value; } }
		public ITypeParameterConstraintCollection Constraints {
			// Falls back to the shared empty collection, so callers never get null.
			get { return _Constraints ?? EmptyLiteElements.EmptyITypeParameterConstraintCollection; }
		}
		/// <summary>The type the parameter stands for in an activated generic (none here).</summary>
		public virtual ITypeReferenceExpression ActivatedType { get { return null; } }
		/// <summary>
		/// A null constraint is ignored; the collection is created on first use.
		/// </summary>
		public void AddConstraint(LiteTypeParameterConstraintElement constraint) {
			if (constraint == null)
				return;
			if (_Constraints == null)
				_Constraints = new LiteTypeParameterConstraintCollection();
			LiteElementHelper.AddElement(this, _Constraints, constraint);
		}
		/// <summary>
		/// Base children come first, then each constraint in order.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_Constraints != null)
				foreach (IElement constraint in _Constraints)
					yield return constraint;
		}
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			LiteModelUtils.VisitNodeList(_Constraints, visitor);
		}
		/// <summary>
		/// Constraints go to the constraint list; every other child is handled by the type base.
		/// </summary>
		public override void AddChild(LiteElement element) {
			if (element is LiteTypeParameterConstraintElement)
				AddConstraint((LiteTypeParameterConstraintElement)element);
			else
				base.AddChild(element);
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteTypeParameterElement parameter = source as LiteTypeParameterElement;
			if (parameter == null)
				return;
			_Direction = parameter._Direction;
			if (parameter._Constraints != null) {
				// The constraint list is deep-cloned, so the copy does not share constraint nodes
				// with the source.
				_Constraints = parameter._Constraints.DeepClone(options) as LiteTypeParameterConstraintCollection;
				SetParent(_Constraints);
			}
		}
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteTypeParameterElement result = new LiteTypeParameterElement();
			result.CloneDataFrom(this, options);
			return result;
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			// Direction is written as an Int32 after the base data, followed by the constraints;
			// ReadData reads them back in the same order.
			writer.Write((int)_Direction);
			Write(writer, _Constraints);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_Direction = (TypeParameterDirection)reader.ReadInt32();
			// ReadElements fills the collection through the ref argument.
			ReadElements(ref _Constraints, reader, FirstSourceFile);
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.TypeParameter; } }
		public override int ImageIndex { get { return 95; } }
	}

	/// <summary>Base of the compact variables: a member with a type and an optional initial value.</summary>
	[Serializable]
	internal abstract class LiteBaseVariable : LiteMemberElement, IBaseVariable {
		bool _IsConst;
		bool _IsImplicitlyTyped;
		LiteExpression _Expression;
		protected LiteBaseVariable() { }
		/// <summary>
		/// The declared type goes through SetMemberType, so it is parented to the variable.
		/// </summary>
		protected LiteBaseVariable(string name, LiteTypeReferenceExpression type) : base(name) { SetMemberType(type); }
		/// <summary>
		/// The variable's type is the member type reference under another name.
		/// </summary>
		public ITypeReferenceExpression Type { get { return MemberTypeReference; } }
		public bool IsConst { get { return _IsConst; } set { _IsConst = value; } }
		public bool IsImplicitlyTyped { get { return _IsImplicitlyTyped; } set { _IsImplicitlyTyped = value; } }
		/// <summary>
		/// Read-only here; SetExpression is the way to change it, and it parents the new
		/// initializer.
		/// </summary>
		public IExpression Expression { get { return _Expression; } }
		public void SetExpression(LiteExpression expression) {
			_Expression = expression;
			if (expression != null)
				expression.SetParent(this);
		}
		/// <summary>
		/// Children come in this order: type reference first, then the initializer.
		/// </summary>
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_Expression != null)
				yield return _Expression;
		}
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			if (_Expression != null)
				visitor.Visit(_Expression);
		}
		public override void AddChild(LiteElement element) {
			// The type-reference test comes first, so a type reference fills the member type while
			// that is empty. Otherwise an expression fills the initializer while that is empty,
			// and anything else is dropped.
			if (element is LiteTypeReferenceExpression && MemberTypeReference == null)
				base.AddChild(element);
			else if (element is LiteExpression && _Expression == null)
				SetExpression((LiteExpression)element);
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			// Replacing the initializer is handled here. Any other old element is passed to the
			// member base, which replaces only the type reference.
			if (oldElement != null && oldElement == _Expression)
				SetExpression(newElement as LiteExpression);
			else
				base.ReplaceChild(oldElement, newElement);
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteBaseVariable variable = source as LiteBaseVariable;
			if (variable == null)
				return;
			_IsConst = variable._IsConst;
			_IsImplicitlyTyped = variable._IsImplicitlyTyped;
			// The initializer is cloned so the copy owns its own expression.
			if (variable._Expression != null)
				SetExpression(variable._Expression.Clone(options) as LiteExpression);
		}
		/// <summary>
		/// Adds the const flag, the implicit-typing flag and the initializer after the member data;
		/// ReadData reads them back in that order.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			writer.Write(_IsConst);
			writer.Write(_IsImplicitlyTyped);
			Write(writer, _Expression);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_IsConst = reader.ReadBoolean();
			_IsImplicitlyTyped = reader.ReadBoolean();
			SetExpression(Read(reader, FirstSourceFile) as LiteExpression);
		}
	}

	[Serializable]
	internal class LiteParameterElement : LiteBaseVariable, IParameterElement {
		ArgumentDirection _Direction;
		bool _IsParamArray;
		public LiteParameterElement() { }
		public LiteParameterElement(string name, LiteTypeReferenceExpression type) : base(name, type) { }
		public ArgumentDirection Direction { get { return _Direction; } set { _Direction = value; } }
		public bool IsParamArray { get { return _IsParamArray; } set { _IsParamArray = value; } }
		/// <summary>
		/// A parameter is optional exactly when it has a default value, which is stored as the
		/// variable's initializer.
		/// </summary>
		public bool IsOptional { get { return Expression != null; } }
		public IExpression DefaultValue { get { return Expression; } }
		public bool IsImplicit { get { return false; } }
		/// <summary>
		/// Recognised by the name __arglist alone.
		/// </summary>
		public bool IsArgList { get { return Name == "__arglist"; } }
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteParameterElement parameter = source as LiteParameterElement;
			if (parameter == null)
				return;
			// Direction and the params-array flag are the only data a parameter adds to a
			// variable.
			_Direction = parameter._Direction;
			_IsParamArray = parameter._IsParamArray;
		}
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteParameterElement result = new LiteParameterElement();
			result.CloneDataFrom(this, options);
			return result;
		}
		/// <summary>
		/// Writes direction as an Int32, then the params-array flag, after the variable data.
		/// </summary>
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			writer.Write((int)_Direction);
			writer.Write(_IsParamArray);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_Direction = (ArgumentDirection)reader.ReadInt32();
			_IsParamArray = reader.ReadBoolean();
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.Parameter; } }
		public override int ImageIndex { get { return 35; } }
	}

	/// <summary>A local declaration (the resolver creates one for an undeclared name in Basic with Option Explicit off).</summary>
	[Serializable]
	internal class LiteVariableDeclarationStatement : LiteBaseVariable, IVariableDeclarationStatement {
		public LiteVariableDeclarationStatement() { }
		public LiteVariableDeclarationStatement(string name, LiteTypeReferenceExpression type) : base(name, type) { }
		/// <summary>
		/// Always reported as local, never as having an iteration expression or as implicit.
		/// </summary>
		public bool IsLocal { get { return true; } }
		public bool HasIterationExpression { get { return false; } }
		public bool IsImplicit { get { return false; } }
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteVariableDeclarationStatement result = new LiteVariableDeclarationStatement();
			result.CloneDataFrom(this, options);
			return result;
		}
		public override LanguageElementType ElementType { get { return LanguageElementType.Variable; } }
		public override int ImageIndex { get { return 37; } }
	}

	/// <summary>A type named by a (possibly dotted) name, with its type arguments: int, List&lt;T&gt;, System.String.</summary>
	[Serializable]
	internal class LiteSimpleTypeReferenceExpression : LiteTypeReferenceExpression {
		/// <summary>
		/// Null until the first type argument is added.
		/// </summary>
		LiteTypeReferenceExpressionCollection _TypeArguments;
		public LiteSimpleTypeReferenceExpression() { }
		public LiteSimpleTypeReferenceExpression(string name) { Name = name; }
		public override void AddTypeArgument(ITypeReferenceExpression argument) {
			// Non-compact type arguments are ignored.
			LiteTypeReferenceExpression lite = argument as LiteTypeReferenceExpression;
			if (lite == null)
				return;
			if (_TypeArguments == null)
				_TypeArguments = new LiteTypeReferenceExpressionCollection();
			LiteElementHelper.AddElement(this, _TypeArguments, lite);
		}
		public override ITypeReferenceExpressionCollection TypeArguments {
			get { return _TypeArguments ?? EmptyLiteElements.EmptyITypeReferenceExpressionCollection; }
		}
		/// <summary>
		/// Always None; the setter accepts a value and discards it.
		/// </summary>
		public override TypeReferenceType TypeReferenceType { get { return TypeReferenceType.None; } set { } }
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_TypeArguments != null)
				foreach (IElement argument in _TypeArguments)
					yield return argument;
		}
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			LiteModelUtils.VisitNodeList(_TypeArguments, visitor);
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteSimpleTypeReferenceExpression type = source as LiteSimpleTypeReferenceExpression;
			// Only a source with type arguments causes a deep clone; otherwise the field stays
			// null.
			if (type != null && type._TypeArguments != null) {
				_TypeArguments = type._TypeArguments.DeepClone(options) as LiteTypeReferenceExpressionCollection;
				SetParent(_TypeArguments);
			}
		}
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteSimpleTypeReferenceExpression result = new LiteSimpleTypeReferenceExpression();
			result.CloneDataFrom(this, options);
			return result;
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, _TypeArguments);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			ReadElements(ref _TypeArguments, reader, FirstSourceFile);
		}
		/// <summary>The name with its type arguments, as List&lt;System.Int32&gt;.</summary>
		public override string GetSignaturePart() {
			// Without type arguments, the part is just the name.
			if (_TypeArguments == null || _TypeArguments.Count == 0)
				return Name;
			StringBuilder result = new StringBuilder(Name).Append('<');
			// Arguments are joined by commas with no spaces, each as its full signature. For
			// example, Dictionary with System.String and System.Int32 gives
			// Dictionary<System.String,System.Int32>.
			for (int i = 0; i < _TypeArguments.Count; i++)
				result.Append(i == 0 ? string.Empty : ",").Append(_TypeArguments[i].FullSignature);
			return result.Append('>').ToString();
		}
		/// <summary>
		/// Resolves as a type; a null resolver gives null.
		/// </summary>
		public override IElement Resolve(ISourceTreeResolver resolver) { return resolver == null ? null : resolver.ResolveType(this); }
	}

	/// <summary>An array of an element type with a rank: T[], T[,].</summary>
	[Serializable]
	internal class LiteArrayTypeReferenceExpression : LiteTypeReferenceExpression {
		LiteTypeReferenceExpression _ElementType;
		ushort _Rank;
		public LiteArrayTypeReferenceExpression() { }
		public LiteArrayTypeReferenceExpression(LiteTypeReferenceExpression elementType, ushort rank) {
			// The element type is cloned, so the array owns its own copy and the caller's
			// reference keeps its parent. The array takes the element type's name.
			SetElementType(elementType == null ? null : elementType.Clone() as LiteTypeReferenceExpression);
			_Rank = rank;
			Name = elementType == null ? string.Empty : elementType.Name;
		}
		void SetElementType(LiteTypeReferenceExpression type) {
			_ElementType = type;
			if (type != null)
				type.SetParent(this);
		}
		public override void AddTypeArgument(ITypeReferenceExpression argument) {
			// Type arguments go to the element type, so for List<T>[] they land on List. With no
			// element type they are dropped.
			if (_ElementType != null)
				_ElementType.AddTypeArgument(argument);
		}
		/// <summary>
		/// For an array, the base type is its element type.
		/// </summary>
		public override ITypeReferenceExpression BaseType { get { return _ElementType; } }
		public override int Rank { get { return _Rank; } }
		public override bool IsArrayType { get { return true; } }
		public override TypeReferenceType TypeReferenceType { get { return TypeReferenceType.Array; } set { } }
		public override string FullSignature {
			// Rank n puts n - 1 commas inside the brackets, so int with rank 1 gives int[] and
			// rank 2 gives int[,]. Rank 0 is clamped by Math.Max and also gives [].
			get { return (_ElementType == null ? string.Empty : _ElementType.FullSignature) + "[" + new string(',', Math.Max(0, _Rank - 1)) + "]"; }
		}
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement element in base.GetAllChildren())
				yield return element;
			if (_ElementType != null)
				yield return _ElementType;
		}
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			if (_ElementType != null)
				visitor.Visit(_ElementType);
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			LiteArrayTypeReferenceExpression array = source as LiteArrayTypeReferenceExpression;
			if (array == null)
				return;
			// Rank is copied; the element type is cloned and parented to the copy.
			_Rank = array._Rank;
			if (array._ElementType != null)
				SetElementType(array._ElementType.Clone(options) as LiteTypeReferenceExpression);
		}
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteArrayTypeReferenceExpression result = new LiteArrayTypeReferenceExpression();
			result.CloneDataFrom(this, options);
			return result;
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			// Rank is written as a UInt16 before the element type, matching ReadUInt16 in
			// ReadData.
			writer.Write(_Rank);
			Write(writer, _ElementType);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			_Rank = reader.ReadUInt16();
			SetElementType(Read(reader, FirstSourceFile) as LiteTypeReferenceExpression);
		}
	}

	/// <summary>A resolve point for a type reference: stands for the wrapped reference where the resolver must look at it from.</summary>
	[Serializable]
	internal class LiteTypeReferenceExpressionWrapper : LiteTypeReferenceExpression {
		LiteTypeReferenceExpression _Wrapped;
		public LiteTypeReferenceExpressionWrapper() { }
		/// <summary>
		/// The wrapper takes the wrapped reference's parent as its own, without reparenting the
		/// wrapped reference, which keeps its place.
		/// </summary>
		public LiteTypeReferenceExpressionWrapper(LiteTypeReferenceExpression wrapped) {
			_Wrapped = wrapped;
			Name = wrapped == null ? string.Empty : wrapped.Name;
			if (wrapped != null)
				SetParent(wrapped.Parent);
		}
		public override void AddTypeArgument(ITypeReferenceExpression argument) {
			// Adding a type argument changes the wrapped reference itself.
			if (_Wrapped != null)
				_Wrapped.AddTypeArgument(argument);
		}
		/// <summary>
		/// Each of these forwards to the wrapped reference, and falls back to a neutral value or
		/// the base when nothing is wrapped.
		/// </summary>
		public override ITypeReferenceExpressionCollection TypeArguments { get { return _Wrapped == null ? base.TypeArguments : _Wrapped.TypeArguments; } }
		public override ITypeReferenceExpression BaseType { get { return _Wrapped == null ? null : _Wrapped.BaseType; } }
		public override int Rank { get { return _Wrapped == null ? 0 : _Wrapped.Rank; } }
		public override bool IsArrayType { get { return _Wrapped != null && _Wrapped.IsArrayType; } }
		public override TypeReferenceType TypeReferenceType { get { return _Wrapped == null ? TypeReferenceType.None : _Wrapped.TypeReferenceType; } set { } }
		/// <summary>
		/// Signature, file and range come from the wrapped reference, so the wrapper reports the
		/// wrapped reference's text and location.
		/// </summary>
		public override string FullSignature { get { return _Wrapped == null ? Name : _Wrapped.FullSignature; } }
		public override ISourceFile FirstFile { get { return _Wrapped == null ? base.FirstFile : _Wrapped.FirstFile; } }
		public override TextRange FirstRange { get { return _Wrapped == null ? base.FirstRange : _Wrapped.FirstRange; } }
		public override LiteElement Clone(ElementCloneOptions options) {
			// Clones the wrapped reference and wraps the copy; a wrapper of nothing clones to a
			// wrapper of nothing.
			return new LiteTypeReferenceExpressionWrapper(_Wrapped == null ? null : _Wrapped.Clone(options) as LiteTypeReferenceExpression);
		}
	}

	// typed collections of the compact elements
	/// <summary>A type's members (a node list: the type's member and nested-type lists are written and read as node lists).</summary>
	[Serializable]
	public class LiteMemberElementCollection : NodeList, IMemberElementCollection, ISerializableCollection {
		/// <summary>
		/// Tags the collection as a member list; storage is the NodeList base.
		/// </summary>
		public override CollectionType CollectionType { get { return CollectionType.Member; } }
		/// <summary>
		/// The typed indexer casts the stored node to IMemberElement; a node of another kind makes
		/// the cast throw.
		/// </summary>
		IMemberElement IMemberElementCollection.this[int index] { get { return (IMemberElement)this[index]; } }
	}
	[Serializable]
	public class LiteTypeParameterCollection : NodeList, ITypeParameterCollection, IEnumerable<ITypeParameter> {
		public override CollectionType CollectionType { get { return CollectionType.TypeParameter; } }
		/// <summary>
		/// Hides the NodeList indexer with a typed one: the getter casts, and the setter stores the
		/// value as given.
		/// </summary>
		public new ITypeParameter this[int index] {
			get { return (ITypeParameter)base[index]; }
			set { base[index] = value; }
		}
		/// <summary>
		/// Typed enumeration casts each stored object in order.
		/// </summary>
		IEnumerator<ITypeParameter> IEnumerable<ITypeParameter>.GetEnumerator() {
			foreach (object type in (IEnumerable)this)
				yield return (ITypeParameter)type;
		}
	}
	[Serializable]
	public class LiteTypeParameterConstraintCollection : List<ITypeParameterConstraint>, ITypeParameterConstraintCollection, ISerializableCollection {
		/// <summary>
		/// A plain list of constraints, tagged with its collection type for serialization.
		/// </summary>
		public CollectionType CollectionType { get { return CollectionType.TypeParameterConstraint; } }
	}
	[Serializable]
	internal class LiteParameterElementCollection : NodeList, IParameterElementCollection, IEnumerable<IParameterElement> {
		public override CollectionType CollectionType { get { return CollectionType.Parameter; } }
		public new IParameterElement this[int index] {
			get { return (IParameterElement)base[index]; }
			set { base[index] = value; }
		}
		/// <summary>
		/// These take IElement and forward to the NodeList lookups.
		/// </summary>
		public int IndexOf(IElement element) { return base.IndexOf(element); }
		public bool Contains(IElement element) { return base.Contains(element); }
		IEnumerator<IParameterElement> IEnumerable<IParameterElement>.GetEnumerator() {
			foreach (object parameter in (IEnumerable)this)
				yield return (IParameterElement)parameter;
		}
	}
	[Serializable]
	public class LiteTypeElementCollection : List<ITypeElement>, ITypeElementCollection, ISerializableCollection {
		public CollectionType CollectionType { get { return CollectionType.Element; } }
		/// <summary>
		/// A null collection is ignored; otherwise types are added one at a time in their order.
		/// </summary>
		public void AddRange(ITypeElementCollection types) {
			if (types != null)
				foreach (ITypeElement type in types)
					Add(type);
		}
	}
	[Serializable]
	public class LiteNamespaceElementCollection : List<INamespaceElement>, INamespaceElementCollection, ISerializableCollection {
		/// <summary>
		/// Namespaces carry CollectionType.Element, the same tag as the type list.
		/// </summary>
		public CollectionType CollectionType { get { return CollectionType.Element; } }
	}
}
