// Stand-in for the add-in's statement and expression elements.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>A statement; its kind tells which (if, for, return, ...). Its body is in Nodes, its expressions in DetailNodes.</summary>
	[Serializable]
	public class Statement : CodeElement, IStatement {
		public Statement() : base(LanguageElementType.Statement, string.Empty) { }
		/// <summary>The expression the statement was made of (an assignment statement of its assignment expression).</summary>
		public Expression SourceExpression { get; set; }
		public Statement(LanguageElementType elementType) : base(elementType, string.Empty) { }
		public Statement(LanguageElementType elementType, string name) : base(elementType, name) { }
		public bool HasDelimitedBlock { get; set; }
	}
	[Serializable]
	public class Assignment : Statement, IAssignmentStatement {
		public void SetLeftSide(Expression leftSide) { LeftSide = leftSide; }
		public void SetExpression(Expression expression) { RightSide = expression; }
		/// <summary>The assigned value (the right side).</summary>
		public Expression Expression {
			get { return RightSide; }
			set { RightSide = value; }
		}
		IExpression IAssignmentStatement.Expression { get { return RightSide; } }
		public Assignment() : base(LanguageElementType.AssignmentStatement) { }
		public Assignment(Expression leftSide, Expression rightSide) : this() {
			LeftSide = leftSide;
			RightSide = rightSide;
		}
		/// <summary>The statement of an assignment expression (left = right;).</summary>
		public static Assignment FromAssignmentExpression(AssignmentExpression expression) {
			if (expression == null) return null;
			Assignment result = new Assignment(expression.LeftSide, expression.RightSide) { AssignmentOperator = expression.AssignmentOperator };
			result.SourceExpression = expression;
			return result;
		}
		public AssignmentOperatorType AssignmentOperator { get; set; } = AssignmentOperatorType.Assign;
		public Expression LeftSide {
			get { return DetailNodeCount > 0 ? (Expression)DetailNodes[0] : null; }
			set { SetDetail(0, value); }
		}
		public Expression RightSide {
			get { return DetailNodeCount > 1 ? (Expression)DetailNodes[1] : null; }
			set { SetDetail(1, value); }
		}
		void SetDetail(int index, Expression value) {
			while (DetailNodeCount <= index)
				DetailNodes.Add(new Expression(LanguageElementType.EmptyArgumentExpression));
			DetailNodes[index] = value ?? new Expression(LanguageElementType.EmptyArgumentExpression);
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			Assignment assignment = source as Assignment;
			if (assignment != null) AssignmentOperator = assignment.AssignmentOperator;
		}
		IExpression IAssignmentStatement.LeftSide { get { return LeftSide; } }
		IExpression IAssignmentStatement.RightSide { get { return RightSide; } }
	}

	/// <summary>An expression; its operands are in DetailNodes.</summary>
	[Serializable]
	public class Expression : LanguageElement, IExpression {
		public Expression() : base(LanguageElementType.SimpleExpression, string.Empty) { }
		public Expression(LanguageElementType elementType) : base(elementType, string.Empty) { }
		public Expression(LanguageElementType elementType, string name) : base(elementType, name) { }
		public new Expression Clone() { return (Expression)Clone(new ElementCloneOptions()); }
		/// <summary>The logical negation of this condition: relational operators flip, ! is dropped, other expressions get a !.</summary>
		public virtual Expression Invert() {
			Expression copy = Clone();
			RelationalOperation relational = copy as RelationalOperation;
			if (relational != null) {
				switch (relational.RelationalOperator) {
					case RelationalOperator.EqualityCheck: relational.RelationalOperator = RelationalOperator.InequalityCheck; relational.BinaryOperator = BinaryOperatorType.Inequality; relational.Name = "!="; return relational;
					case RelationalOperator.InequalityCheck: relational.RelationalOperator = RelationalOperator.EqualityCheck; relational.BinaryOperator = BinaryOperatorType.Equality; relational.Name = "=="; return relational;
					case RelationalOperator.LessThan: relational.RelationalOperator = RelationalOperator.GreaterOrEqual; relational.BinaryOperator = BinaryOperatorType.GreaterOrEqual; relational.Name = ">="; return relational;
					case RelationalOperator.GreaterOrEqual: relational.RelationalOperator = RelationalOperator.LessThan; relational.BinaryOperator = BinaryOperatorType.LessThan; relational.Name = "<"; return relational;
					case RelationalOperator.GreaterThan: relational.RelationalOperator = RelationalOperator.LessOrEqual; relational.BinaryOperator = BinaryOperatorType.LessOrEqual; relational.Name = "<="; return relational;
					case RelationalOperator.LessOrEqual: relational.RelationalOperator = RelationalOperator.GreaterThan; relational.BinaryOperator = BinaryOperatorType.Greater; relational.Name = ">"; return relational;
				}
			}
			UnaryOperatorExpression unary = copy as UnaryOperatorExpression;
			if (unary != null && unary.UnaryOperator == UnaryOperatorType.LogicalNot)
				return unary.Expression;
			PrimitiveExpression primitive = copy as PrimitiveExpression;
			if (primitive != null && primitive.PrimitiveValue is bool) {
				bool value = !(bool)primitive.PrimitiveValue;
				return new PrimitiveExpression(value ? "true" : "false") { PrimitiveType = PrimitiveType.Bool, PrimitiveValue = value };
			}
			bool simple = copy is ReferenceExpressionBase || copy is MethodCallExpression || copy is ParenthesizedExpression;
			return new LogicalInversion(simple ? copy : new ParenthesizedExpression(copy));
		}
		/// <summary>The expression without parentheses that change nothing and without double negation.</summary>
		public virtual Expression Simplify() {
			Expression copy = Clone();
			ParenthesizedExpression parenthesized = copy as ParenthesizedExpression;
			if (parenthesized != null && parenthesized.Expression != null && (parenthesized.Expression is ReferenceExpressionBase || parenthesized.Expression is PrimitiveExpression || parenthesized.Expression is ParenthesizedExpression || parenthesized.Expression is MethodCallExpression))
				return parenthesized.Expression.Simplify();
			UnaryOperatorExpression unary = copy as UnaryOperatorExpression;
			if (unary != null && unary.UnaryOperator == UnaryOperatorType.LogicalNot) {
				Expression operand = unary.Expression;
				while (operand is ParenthesizedExpression)
					operand = ((ParenthesizedExpression)operand).Expression;
				UnaryOperatorExpression inner = operand as UnaryOperatorExpression;
				if (inner != null && inner.UnaryOperator == UnaryOperatorType.LogicalNot)
					return inner.Expression.Simplify();
			}
			return copy;
		}
		public bool IsIdenticalTo(IExpression expression) { return base.IsIdenticalTo(expression); }
		protected Expression Operand(int index) {
			return index < DetailNodeCount ? DetailNodes[index] as Expression : null;
		}
		protected void SetOperand(int index, Expression value) {
			while (DetailNodeCount <= index)
				DetailNodes.Add(new Expression(LanguageElementType.EmptyArgumentExpression));
			DetailNodes[index] = value ?? new Expression(LanguageElementType.EmptyArgumentExpression);
		}
	}
	[Serializable]
	public class ExpressionCollection : List<Expression>, IExpressionCollection {
		public ExpressionCollection() { }
		public ExpressionCollection(IEnumerable<Expression> expressions) : base(expressions) { }
		public new void Add(Expression expression) { base.Add(expression); }
		public void Add(IExpression expression) { base.Add((Expression)expression.ToLanguageElement()); }
		public void Add(LanguageElement expression) { base.Add((Expression)expression); }
		public new bool Contains(Expression element) { return base.Contains(element); }
		public bool Contains(IElement element) { return base.Contains(element as Expression); }
		public new int IndexOf(Expression element) { return base.IndexOf(element); }
		public int IndexOf(IElement element) { return base.IndexOf(element as Expression); }
		IExpression IExpressionCollection.this[int index] { get { return this[index]; } }
	}

	[Serializable]
	public class ReferenceExpressionBase : Expression, IReferenceExpression, IHasQualifier {
		public ReferenceExpressionBase(LanguageElementType elementType, string name) : base(elementType, name) { }
		/// <summary>What the name is qualified by (a.b: a), or null.</summary>
		public Expression Qualifier {
			get { return DetailNodeCount > 0 ? DetailNodes[0] as Expression : null; }
			set {
				if (DetailNodeCount > 0) DetailNodes.RemoveAt(0);
				if (value != null) DetailNodes.Insert(0, value);
			}
		}
		public override string FullName {
			get { return Qualifier == null ? Name : Qualifier.FullName + "." + Name; }
		}
		TypeReferenceExpressionCollection _TypeArguments = new TypeReferenceExpressionCollection();
		public TypeReferenceExpressionCollection TypeArguments {
			get { return _TypeArguments; }
			set {
				_TypeArguments = new TypeReferenceExpressionCollection();
				if (value != null)
					foreach (TypeReferenceExpression argument in value)
						AddTypeArgument(argument);
			}
		}
		public bool IsGeneric { get { return TypeArguments.Count > 0; } }
		public void AddTypeArgument(TypeReferenceExpression argument) {
			if (argument == null) return;
			argument.Parent = this;
			TypeArguments.Add(argument);
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			ReferenceExpressionBase reference = source as ReferenceExpressionBase;
			if (reference == null) return;
			foreach (TypeReferenceExpression argument in reference.TypeArguments)
				AddTypeArgument((TypeReferenceExpression)argument.Clone(options));
		}
		IExpression IWithSource.Source { get { return Qualifier; } }
		public virtual string FullSignature { get { return FullName; } }
		IExpression IReferenceExpression.NameQualifier { get { return null; } }
		bool IReferenceExpression.IsMulOperator { get { return false; } }
	}
	[Serializable]
	public class ElementReferenceExpression : ReferenceExpressionBase, IElementReferenceExpression, IGenericExpression {
		/// <summary>The same reference as a qualified one (its qualifier kept).</summary>
		public QualifiedElementReference CreateQualifiedElementReference() {
			QualifiedElementReference result = new QualifiedElementReference(Qualifier == null ? null : (Expression)Qualifier.Clone(), Name, Range);
			foreach (TypeReferenceExpression argument in TypeArguments)
				result.AddTypeArgument((TypeReferenceExpression)argument.Clone());
			return result;
		}
		/// <summary>The reference is an argument passed ref (out).</summary>
		public bool InsideRefArgumentDirection { get { return Parent is ArgumentDirectionExpression && ((ArgumentDirectionExpression)Parent).Direction == ArgumentDirection.Ref; } }
		public bool InsideOutArgumentDirection { get { return Parent is ArgumentDirectionExpression && ((ArgumentDirectionExpression)Parent).Direction == ArgumentDirection.Out; } }
		public ElementReferenceExpression() : base(LanguageElementType.ElementReferenceExpression, string.Empty) { }
		public ElementReferenceExpression(string name) : base(LanguageElementType.ElementReferenceExpression, name) { }
		public ElementReferenceExpression(string name, SourceRange range) : this(name) { SetRange(range); }
		protected ElementReferenceExpression(LanguageElementType elementType, string name) : base(elementType, name) { }
		ITypeReferenceExpressionCollection IGenericExpression.TypeArguments { get { return new ElementCollection<ITypeReferenceExpression>(TypeArguments); } }
		public int TypeArity { get { return TypeArguments.Count; } }
		public bool IsModified { get { return false; } }
	}
	[Serializable]
	public class QualifiedElementReference : ElementReferenceExpression, IQualifiedElementReferenceExpression {
		public QualifiedElementReference() : base(LanguageElementType.ElementReferenceExpression, string.Empty) { }
		public QualifiedElementReference(string name, SourceRange range) : base(LanguageElementType.ElementReferenceExpression, name) { SetRange(range); }
		public QualifiedElementReference(Expression qualifier, string name, SourceRange range) : this(qualifier, name) { SetRange(range); }
		public QualifiedElementReference(Expression qualifier, string name) : base(LanguageElementType.ElementReferenceExpression, name) { Qualifier = qualifier; }
	}
	[Serializable]
	public class MethodReferenceExpression : ReferenceExpressionBase, IMethodReferenceExpression {
		public MethodReferenceExpression() : base(LanguageElementType.MethodReferenceExpression, string.Empty) { }
		public MethodReferenceExpression(string name) : base(LanguageElementType.MethodReferenceExpression, name) { }
		public MethodReferenceExpression(string name, SourceRange range) : this(name) { SetRange(range); }
		public MethodReferenceExpression(Expression qualifier, string name) : this(name) { Qualifier = qualifier; }
		public MethodReferenceExpression(Expression qualifier, string name, SourceRange range) : this(qualifier, name) { SetRange(range); }
	}
	[Serializable]
	public class PropertyReferenceExpression : ReferenceExpressionBase {
		public PropertyReferenceExpression() : base(LanguageElementType.PropertyReferenceExpression, string.Empty) { }
		public PropertyReferenceExpression(string name) : base(LanguageElementType.PropertyReferenceExpression, name) { }
	}
	[Serializable]
	public class TypeReferenceExpression : ReferenceExpressionBase, ITypeReferenceExpression {
		public TypeReferenceExpression() : base(LanguageElementType.TypeReferenceExpression, string.Empty) { }
		public TypeReferenceExpression(string name) : base(LanguageElementType.TypeReferenceExpression, name ?? string.Empty) { }
		public TypeReferenceExpression(string name, SourceRange range) : this(name) { SetRange(range); }
		public TypeReferenceExpression(string name, SourceRange range, TypeReferenceExpression qualifier) : this(name, range) { Qualifier = qualifier; }
		/// <summary>An array of baseType with the given rank.</summary>
		public TypeReferenceExpression(TypeReferenceExpression baseType, int rank) : this(baseType == null ? string.Empty : baseType.Name) {
			TypeReferenceType = TypeReferenceType.Array;
			Rank = rank;
			BaseType = baseType;
		}
		public TypeReferenceExpression(TypeReferenceExpression baseType, TypeReferenceType type) : this(baseType == null ? string.Empty : baseType.Name) {
			TypeReferenceType = type;
			BaseType = baseType;
		}
		public TypeReferenceType TypeReferenceType { get; set; } = TypeReferenceType.Normal;
		public int Rank { get; set; }
		public bool IsDynamic { get; set; }
		public bool IsArrayType { get { return TypeReferenceType == TypeReferenceType.Array; } }
		public bool IsPointer { get { return TypeReferenceType == TypeReferenceType.Pointer; } }
		public bool IsPointerType { get { return IsPointer; } }
		public bool IsNullable {
			get { return TypeReferenceType == TypeReferenceType.Nullable; }
			set {
				if (value == IsNullable) return;
				if (value) {
					BaseType = (TypeReferenceExpression)Clone();
					TypeReferenceType = TypeReferenceType.Nullable;
				} else {
					TypeReferenceType = TypeReferenceType.Normal;
					BaseType = null;
				}
			}
		}
		/// <summary>The element type of an array, pointer or nullable type; null for other types.</summary>
		public TypeReferenceExpression GetElementType() { return TypeReferenceType == TypeReferenceType.Normal ? null : BaseType; }
		public TypeReferenceExpression BaseType { get; set; }
		public override string FullName {
			get {
				string name;
				if (BaseType != null && TypeReferenceType != TypeReferenceType.Normal)
					name = BaseType.FullName;
				else
					name = Qualifier == null ? Name : Qualifier.FullName + "." + Name;
				if (IsGeneric) {
					List<string> arguments = new List<string>();
					foreach (TypeReferenceExpression argument in TypeArguments)
						arguments.Add(argument.FullName);
					name += "<" + string.Join(",", arguments) + ">";
				}
				if (IsArrayType) name += "[" + new string(',', Math.Max(0, Rank - 1)) + "]";
				if (IsPointer) name += "*";
				if (IsNullable) name += "?";
				return name;
			}
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			TypeReferenceExpression type = source as TypeReferenceExpression;
			if (type == null) return;
			TypeReferenceType = type.TypeReferenceType;
			Rank = type.Rank;
			IsDynamic = type.IsDynamic;
			if (type.BaseType != null) BaseType = (TypeReferenceExpression)type.BaseType.Clone(options);
		}
		ITypeReferenceExpressionCollection ITypeReferenceExpression.TypeArguments { get { return new ElementCollection<ITypeReferenceExpression>(TypeArguments); } }
		ITypeReferenceExpression ITypeReferenceExpression.BaseType { get { return BaseType; } }
		ITypeReferenceExpression ITypeReferenceExpression.GetElementType() { return GetElementType(); }
		public bool HasElementType { get { return TypeReferenceType != TypeReferenceType.Normal; } }
		public int TypeArity { get { return TypeArguments.Count; } }
		public bool Is(string fullTypeName) { return Is(ParserServicesLink.Resolver, fullTypeName); }
		public bool Is(ITypeElement type) { return type != null && Is(type.FullName); }
		public bool Is(Type type) { return type != null && Is(type.FullName); }
		public bool Is(ISourceTreeResolver resolver, string fullTypeName) {
			ITypeElement type = resolver == null ? null : resolver.ResolveType(this) as ITypeElement;
			return type != null ? type.Is(resolver, fullTypeName) : FullName == fullTypeName;
		}
		bool ITypeReferenceExpression.IsConst { get { return false; } }
		bool ITypeReferenceExpression.IsVolatile { get { return false; } }
		bool ITypeReferenceExpression.IsManaged { get { return false; } }
		bool ITypeReferenceExpression.IsUnbound { get { return false; } }
	}

	[Serializable]
	public class MethodCallExpression : Expression, IWithArguments, IMethodCallExpression, IHasArguments, IHasQualifier {
		public MethodCallExpression() : base(LanguageElementType.MethodCallExpression) { }
		public MethodCallExpression(Expression qualifier) : this() { Qualifier = qualifier; }
		/// <summary>The called reference (first detail node); the arguments follow it.</summary>
		public Expression Qualifier {
			get { return Operand(0); }
			set { SetOperand(0, value); }
		}
		/// <summary>The details after the called reference (an object creation's { ... } initializer is none of them).</summary>
		public ExpressionCollection Arguments {
			get {
				ExpressionCollection result = new ExpressionCollection();
				for (int i = 1; i < DetailNodeCount; i++)
					if (!(DetailNodes[i] is ObjectInitializerExpression))
						result.Add((Expression)DetailNodes[i]);
				return result;
			}
		}
		public void AddArgument(Expression argument) {
			if (DetailNodeCount == 0) SetOperand(0, null);
			DetailNodes.Add(argument);
		}
		public int ArgumentsCount { get { return Arguments.Count; } }
		IExpressionCollection IWithArguments.Args { get { return Arguments; } }
	}
	[Serializable]
	public class ObjectCreationExpression : MethodCallExpression, IObjectCreationExpression {
		public ObjectCreationExpression() { SetElementType(LanguageElementType.NewExpression); }
		public ObjectCreationExpression(TypeReferenceExpression type) : this() { Qualifier = type; }
		/// <summary>The created type.</summary>
		public TypeReferenceExpression ObjectType { get { return Qualifier as TypeReferenceExpression; } }
		/// <summary>{ Member = value, ... } after the arguments.</summary>
		public ObjectInitializerExpression ObjectInitializer {
			get {
				foreach (object detail in DetailNodes)
					if (detail is ObjectInitializerExpression)
						return (ObjectInitializerExpression)detail;
				return null;
			}
			set {
				ObjectInitializerExpression old = ObjectInitializer;
				if (old != null) RemoveDetailNode(old);
				if (value != null) AddDetailNode(value);
			}
		}
		ITypeReferenceExpression IObjectCreationExpression.ObjectType { get { return ObjectType; } }
		IExpressionCollection IObjectCreationExpression.Arguments { get { return Arguments; } }
	}

	[Serializable]
	public class PrimitiveExpression : Expression, IPrimitiveExpression {
		public PrimitiveExpression() : base(LanguageElementType.PrimitiveExpression) { }
		public PrimitiveExpression(string text) : base(LanguageElementType.PrimitiveExpression, text) { }
		public PrimitiveType PrimitiveType { get; set; }
		public object PrimitiveValue { get; set; }
		public bool IsVerbatimString { get; set; }
		public object Value { get { return PrimitiveValue; } }
		public bool IsNullLiteral { get { return PrimitiveType == PrimitiveType.Null; } }
		public override bool IsIdenticalTo(IElement element) {
			PrimitiveExpression other = element as PrimitiveExpression;
			return other != null && other.PrimitiveType == PrimitiveType && Equals(other.PrimitiveValue, PrimitiveValue);
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			PrimitiveExpression primitive = source as PrimitiveExpression;
			if (primitive == null) return;
			PrimitiveType = primitive.PrimitiveType;
			PrimitiveValue = primitive.PrimitiveValue;
			IsVerbatimString = primitive.IsVerbatimString;
		}
	}

	[Serializable]
	public class BinaryOperatorExpression : Expression, IBinaryOperatorExpression {
		public BinaryOperatorExpression() : base(LanguageElementType.BinaryOperatorExpression) { }
		public BinaryOperatorExpression(Expression leftSide, BinaryOperatorType binaryOperator, Expression rightSide) : this() {
			LeftSide = leftSide;
			BinaryOperator = binaryOperator;
			RightSide = rightSide;
		}
		protected BinaryOperatorExpression(LanguageElementType elementType) : base(elementType) { }
		public BinaryOperatorType BinaryOperator { get; set; }
		public Expression LeftSide {
			get { return Operand(0); }
			set { SetOperand(0, value); }
		}
		public Expression RightSide {
			get { return Operand(1); }
			set { SetOperand(1, value); }
		}
		public override bool IsIdenticalTo(IElement element) {
			BinaryOperatorExpression other = element as BinaryOperatorExpression;
			return other != null && other.BinaryOperator == BinaryOperator && base.IsIdenticalTo(element);
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			BinaryOperatorExpression binary = source as BinaryOperatorExpression;
			if (binary != null) BinaryOperator = binary.BinaryOperator;
		}
		IExpression IBinaryOperatorExpression.LeftSide { get { return LeftSide; } }
		IExpression IBinaryOperatorExpression.RightSide { get { return RightSide; } }
	}
	[Serializable]
	public class LogicalOperation : BinaryOperatorExpression, ILogicalOperationExpression {
		public LogicalOperation() : base(LanguageElementType.LogicalOperation) { }
		public LogicalOperator LogicalOperator { get { return BinaryOperator == BinaryOperatorType.BooleanOr ? LogicalOperator.Or : BinaryOperator == BinaryOperatorType.BooleanAnd ? LogicalOperator.And : LogicalOperator.None; } }
		public LogicalOperation(Expression leftSide, BinaryOperatorType binaryOperator, Expression rightSide) : this() {
			LeftSide = leftSide;
			BinaryOperator = binaryOperator;
			RightSide = rightSide;
			Name = binaryOperator == BinaryOperatorType.BooleanOr ? "||" : "&&";
		}
		public LogicalOperation(Expression leftSide, LogicalOperator logicalOperator, Expression rightSide)
			: this(leftSide, logicalOperator == StructuralParser.LogicalOperator.Or ? BinaryOperatorType.BooleanOr : BinaryOperatorType.BooleanAnd, rightSide) { }
	}
	[Serializable]
	public class RelationalOperation : BinaryOperatorExpression, IRelationalOperationExpression {
		public RelationalOperation() : base(LanguageElementType.RelationalOperation) { }
		public RelationalOperation(Expression leftSide, RelationalOperator relationalOperator, Expression rightSide) : this() {
			LeftSide = leftSide;
			RelationalOperator = relationalOperator;
			RightSide = rightSide;
		}
		public RelationalOperator RelationalOperator { get; set; }
		public override bool IsIdenticalTo(IElement element) {
			RelationalOperation other = element as RelationalOperation;
			return other != null && other.RelationalOperator == RelationalOperator && base.IsIdenticalTo(element);
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			RelationalOperation relational = source as RelationalOperation;
			if (relational != null) RelationalOperator = relational.RelationalOperator;
		}
	}
	[Serializable]
	public class UnaryOperatorExpression : Expression, IUnaryOperatorExpression {
		public UnaryOperatorExpression() : base(LanguageElementType.UnaryOperatorExpression) { }
		public UnaryOperatorExpression(Expression expression) : this() { Expression = expression; }
		/// <summary>Written after its operand (x++).</summary>
		public bool IsPostOperator { get { return ElementType == LanguageElementType.PostfixUnaryOperatorExpression; } }
		public UnaryOperatorExpression(LanguageElementType elementType, UnaryOperatorType unaryOperator, Expression expression) : base(elementType) {
			UnaryOperator = unaryOperator;
			// none yet leaves no placeholder (a copy's operand comes first among its details)
			if (expression != null)
				Expression = expression;
		}
		public UnaryOperatorType UnaryOperator { get; set; }
		public Expression Expression {
			get { return Operand(0); }
			set { SetOperand(0, value); }
		}
		public override bool IsIdenticalTo(IElement element) {
			UnaryOperatorExpression other = element as UnaryOperatorExpression;
			return other != null && other.UnaryOperator == UnaryOperator && base.IsIdenticalTo(element);
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			UnaryOperatorExpression unary = source as UnaryOperatorExpression;
			if (unary != null) UnaryOperator = unary.UnaryOperator;
		}
		IExpression IUnaryOperatorExpression.Expression { get { return Expression; } }
	}
	[Serializable]
	public class AssignmentExpression : BinaryOperatorExpression, IAssignmentExpression {
		public AssignmentExpression() : base(LanguageElementType.AssignmentExpression) { }
		public AssignmentExpression(Expression leftSide, AssignmentOperatorType assignmentOperator, Expression rightSide) : this() {
			LeftSide = leftSide;
			AssignmentOperator = assignmentOperator;
			RightSide = rightSide;
		}
		/// <summary>left op right with the operator as written ("=", "+=", ...).</summary>
		public AssignmentExpression(Expression leftSide, string assignmentOperator, Expression rightSide)
			: this(leftSide, AssignmentOperatorOf(assignmentOperator), rightSide) { }
		static AssignmentOperatorType AssignmentOperatorOf(string text) {
			switch (text) {
				case "+=": return AssignmentOperatorType.PlusEquals;
				case "-=": return AssignmentOperatorType.MinusEquals;
				case "*=": return AssignmentOperatorType.StarEquals;
				case "/=": return AssignmentOperatorType.SlashEquals;
				case "%=": return AssignmentOperatorType.PercentEquals;
				case "&=": return AssignmentOperatorType.BitwiseAndEquals;
				case "|=": return AssignmentOperatorType.BitwiseOrEquals;
				case "^=": return AssignmentOperatorType.XorEquals;
				case "<<=": return AssignmentOperatorType.ShiftLeftEquals;
				case ">>=": return AssignmentOperatorType.ShiftRightEquals;
			}
			return AssignmentOperatorType.Assign;
		}
		public AssignmentOperatorType AssignmentOperator { get; set; } = AssignmentOperatorType.Assign;
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			AssignmentExpression assignment = source as AssignmentExpression;
			if (assignment != null) AssignmentOperator = assignment.AssignmentOperator;
		}
		IExpression IAssignmentExpression.LeftSide { get { return LeftSide; } }
		IExpression IAssignmentExpression.RightSide { get { return RightSide; } }
	}
	[Serializable]
	public class ParenthesizedExpression : Expression, IParenthesizedExpression {
		public ParenthesizedExpression() : base(LanguageElementType.ParenthesizedExpression) { }
		public ParenthesizedExpression(Expression expression) : this() { Expression = expression; }
		public Expression Expression {
			get { return Operand(0); }
			set { SetOperand(0, value); }
		}
		IExpression IParenthesizedExpression.Expression { get { return Expression; } }
	}
	[Serializable]
	public class ThisReferenceExpression : Expression, IThisReferenceExpression {
		public ThisReferenceExpression() : base(LanguageElementType.ThisReferenceExpression, "this") { }
		public ThisReferenceExpression(string name) : base(LanguageElementType.ThisReferenceExpression, name) { }
	}
	[Serializable]
	public class BaseReferenceExpression : Expression, IBaseReferenceExpression {
		public BaseReferenceExpression() : base(LanguageElementType.BaseReferenceExpression, "base") { }
		public BaseReferenceExpression(string name, SourceRange range) : base(LanguageElementType.BaseReferenceExpression, name) { SetRange(range); }
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>(Type)target.</summary>
	[Serializable]
	public class TypeCastExpression : Expression, ITypeCastExpression {
		public TypeCastExpression() : base(LanguageElementType.CastExpression) { }
		public TypeCastExpression(TypeReferenceExpression type, Expression target) : this() {
			SetOperand(0, type);
			SetOperand(1, target);
		}
		public TypeReferenceExpression TypeReference { get { return Operand(0) as TypeReferenceExpression; } }
		public Expression Target { get { return Operand(1); } }
		IExpression ITypeCastExpression.Target { get { return Target; } }
		ITypeReferenceExpression ITypeCastExpression.TypeReference { get { return TypeReference; } }
	}
	/// <summary>left as Type.</summary>
	[Serializable]
	public class ConditionalTypeCast : BinaryOperatorExpression, IConditionalTypeCast {
		public ConditionalTypeCast() : base(LanguageElementType.TypeOfExpression) { Name = "as"; }
		public ConditionalTypeCast(Expression leftSide, Expression rightSide) : this() {
			LeftSide = leftSide;
			RightSide = rightSide;
		}
	}
	/// <summary>default(Type).</summary>
	[Serializable]
	public class DefaultValueExpression : Expression {
		public DefaultValueExpression() : base(LanguageElementType.SimpleExpression, "default") { }
		public DefaultValueExpression(TypeReferenceExpression type) : this() { SetOperand(0, type); }
		public TypeReferenceExpression TypeReference { get { return Operand(0) as TypeReferenceExpression; } }
	}
	/// <summary>An expression written as text, inserted as it is.</summary>
	[Serializable]
	public class SnippetExpression : Expression {
		public SnippetExpression() : base(LanguageElementType.SimpleExpression) { }
		public SnippetExpression(string code) : base(LanguageElementType.SimpleExpression, code) { }
	}
	/// <summary>gcnew Type(...) of managed C++.</summary>
	[Serializable]
	public class ManagedObjectCreationExpression : ObjectCreationExpression {
		public ManagedObjectCreationExpression() { }
		public ManagedObjectCreationExpression(TypeReferenceExpression type) : base(type) { }
	}
	[Serializable]
	public class UnaryIncrement : UnaryOperatorExpression, IUnaryIncrementExpression {
		public UnaryIncrement() : base(LanguageElementType.PostfixUnaryOperatorExpression, UnaryOperatorType.Increment, null) { Name = "++"; }
		public UnaryIncrement(Expression expression, bool isPostfix) : base(isPostfix ? LanguageElementType.PostfixUnaryOperatorExpression : LanguageElementType.PrefixUnaryOperatorExpression, UnaryOperatorType.Increment, expression) { Name = "++"; }
	}
	[Serializable]
	public class UnaryDecrement : UnaryOperatorExpression, IUnaryDecrementExpression {
		public UnaryDecrement() : base(LanguageElementType.PostfixUnaryOperatorExpression, UnaryOperatorType.Decrement, null) { Name = "--"; }
		public UnaryDecrement(Expression expression, bool isPostfix) : base(isPostfix ? LanguageElementType.PostfixUnaryOperatorExpression : LanguageElementType.PrefixUnaryOperatorExpression, UnaryOperatorType.Decrement, expression) { Name = "--"; }
	}

	/// <summary>An element with a parameter list.</summary>
	public interface IHasParameters : IElement {
		LanguageElementCollection Parameters { get; }
	}
	/// <summary>&amp;expression (the address of a variable; a managed reference the decompiler reads through).</summary>
	[Serializable]
	public class AddressOfExpression : UnaryOperatorExpression {
		public AddressOfExpression() : base(LanguageElementType.AddressOfExpression, UnaryOperatorType.AddressOf, null) { Name = "&"; }
		public AddressOfExpression(Expression expression) : this() { Expression = expression; }
	}
	/// <summary>A Basic conversion by a function of its own (CInt(x), CStr(x) ...).</summary>
	[Serializable]
	public class CastTargetExpression : TypeCastExpression {
		public CastTargetExpression() { }
		public CastTargetExpression(TypeReferenceExpression type, Expression target) : base(type, target) { }
		public string CastKeyword { get; set; }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			CastTargetExpression cast = source as CastTargetExpression;
			if (cast != null) CastKeyword = cast.CastKeyword;
		}
	}
	/// <summary>CType(target, Type) of Basic.</summary>
	[Serializable]
	public class CTypeExpression : TypeCastExpression {
		public CTypeExpression() { }
		public CTypeExpression(TypeReferenceExpression type, Expression target) : base(type, target) { }
	}
	/// <summary>condition ? whenTrue : whenFalse.</summary>
	[Serializable]
	public class ConditionalExpression : Expression {
		public ConditionalExpression() : base(LanguageElementType.ConditionalExpression) { }
		public ConditionalExpression(Expression condition, Expression whenTrue, Expression whenFalse) : this() {
			SetOperand(0, condition);
			SetOperand(1, whenTrue);
			SetOperand(2, whenFalse);
		}
		public Expression Condition { get { return Operand(0); } }
		public Expression TrueExpression { get { return Operand(1); } }
		public Expression FalseExpression { get { return Operand(2); } }
	}
	/// <summary>left ?? right.</summary>
	[Serializable]
	public class NullCoalescingExpression : BinaryOperatorExpression {
		public NullCoalescingExpression() : base(LanguageElementType.BinaryOperatorExpression) { BinaryOperator = BinaryOperatorType.Coalescing; Name = "??"; }
		public NullCoalescingExpression(Expression leftSide, Expression rightSide) : this() {
			LeftSide = leftSide;
			RightSide = rightSide;
		}
	}
	/// <summary>sizeof(Type).</summary>
	[Serializable]
	public class SizeOfExpression : Expression {
		public SizeOfExpression() : base(LanguageElementType.SimpleExpression, "sizeof") { }
		public SizeOfExpression(TypeReferenceExpression type) : this() { SetOperand(0, type); }
		public TypeReferenceExpression TypeReference { get { return Operand(0) as TypeReferenceExpression; } }
	}
	/// <summary>typeof(Type).</summary>
	[Serializable]
	public class TypeOfExpression : Expression {
		public TypeOfExpression() : base(LanguageElementType.TypeOfExpression, "typeof") { }
		public TypeOfExpression(Expression type) : this() { SetOperand(0, type); }
	}
	/// <summary>left Is right of Basic (the same object).</summary>
	[Serializable]
	public class Is : BinaryOperatorExpression {
		public Is() : base(LanguageElementType.BinaryOperatorExpression) { BinaryOperator = BinaryOperatorType.Equality; Name = "Is"; }
		public Is(Expression leftSide, Expression rightSide) : this() {
			LeftSide = leftSide;
			RightSide = rightSide;
		}
	}
	/// <summary>expression is Type.</summary>
	[Serializable]
	public class TypeCheck : BinaryOperatorExpression {
		public TypeCheck() : base(LanguageElementType.TypeOfExpression) { Name = "is"; }
		public TypeCheck(Expression leftSide, Expression rightSide) : this() {
			LeftSide = leftSide;
			RightSide = rightSide;
		}
	}
	/// <summary>A lambda of Basic (Function(x) ...).</summary>
	[Serializable]
	public class LambdaFunctionExpression : AnonymousMethodExpression {
		public LambdaFunctionExpression() { SetElementType(LanguageElementType.LambdaExpression); }
	}
}
