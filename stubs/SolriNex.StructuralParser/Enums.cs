// Stand-in for the add-in element model's enumerations (element kinds, operators, visibility, ...).
using System;

namespace DevExpress.SolriNex.StructuralParser {
	public enum LanguageElementType {
		Unknown,
		Accessor,
		AddHandler,
		AliasNamespace,
		AnonymousConstructorExpression,
		AnonymousMethodExpression,
		Argument,
		ArgumentCollection,
		ArgumentList,
		ArrayCreateExpression,
		ArrayInitializationListExpression,
		ArrayIteratorExpression,
		ArrayNameModifier,
		AspCodeEmbedding,
		AspxAssemblyDirective,
		AspxImportDirective,
		AspxPageDirective,
		AspxRegisterDirective,
		AssignmentExpression,
		AssignmentStatement,
		Attribute,
		AwaitExpression,
		BaseReferenceExpression,
		BinaryOperatorExpression,
		Block,
		Break,
		CaseBlock,
		CaseClause,
		CaseStatement,
		CastExpression,
		CatchClause,
		CatchStatement,
		CharToken,
		CheckedStatement,
		Class,
		ClassTypeParameterConstraint,
		CodeAPart,
		CodeBlock,
		Comment,
		ConditionalExpression,
		Const,
		ConstructorInitializer,
		Continue,
		CssRuleset,
		DeclareStatement,
		Delegate,
		DereferenceExpression,
		DoStatement,
		ElementDeclarationTagContent,
		ElementReferenceExpression,
		ElseStatement,
		EmptyArgumentExpression,
		EnumDeclaration,
		EnumElement,
		Event,
		ExpressionStatement,
		ExternAlias,
		Field,
		FieldDeclarationStatement,
		FieldInitializerExpression,
		Finally,
		Fixed,
		ForEachStatement,
		ForStatement,
		FromClause,
		Get,
		Goto,
		HtmlAttribute,
		HtmlTag,
		IfElseIfStatement,
		IfElseStatement,
		IfStatement,
		IndexerExpression,
		InitializedVariable,
		Initializer,
		Interface,
		JoinClause,
		Label,
		Lambda,
		LambdaExpression,
		LetClause,
		LetClauseValue,
		LocalFieldVariable,
		Lock,
		LogicalOperation,
		Loop,
		Method,
		MethodArgument,
		MethodCallExpression,
		MethodReferenceExpression,
		MethodStub,
		Module,
		MyClassExpression,
		NamedToken,
		NamedTypeParameterConstraint,
		Namespace,
		NamespaceReference,
		NewExpression,
		NewTypeParameterConstraint,
		ObjectCreationExpression,
		OptionalArgumentExpression,
		Param,
		Parameter,
		ParenthesizedExpression,
		ParenthesizedTypeReferenceExpression,
		PostfixUnaryOperatorExpression,
		PrefixUnaryOperatorExpression,
		PrimitiveExpression,
		ProcedurePrototype,
		ProjectElement,
		Property,
		PropertyReferenceExpression,
		Query,
		QueryableCollectionReference,
		RangeVariableExpression,
		RazorInheritsDirective,
		RazorModelDirective,
		RefClass,
		RefStruct,
		Region,
		RemoveHandler,
		ReturnStatement,
		RichExpressionCollection,
		SelectClause,
		Set,
		SimpleAssignmentExpression,
		SimpleExpression,
		Solution,
		SourceFile,
		Statement,
		Struct,
		StructTypeParameterConstraint,
		Switch,
		TakeStatement,
		ThisReferenceExpression,
		ThrowStatement,
		ToToken,
		TryStatement,
		TypeDeclaration,
		TypeOfExpression,
		TypeParameter,
		TypeReferenceExpression,
		UnaryOperatorExpression,
		UncheckedStatement,
		Union,
		UnsafeStatement,
		Using,
		ValueClass,
		ValueStruct,
		Variable,
		VariableDeclaration,
		VariableDeclarator,
		While,
		XmlDocComment,
		Yield,
		YieldBreak,
		RelationalOperation, LogicalInversion, AddressOfExpression, EndRegion, TypeDeclarationExpression, ElseClause, ElseIfClause,
		FlowBreak,
		// kinds of C++/CLI types and of constructors and destructors, which the builders here do not make
		ManagedClass, ManagedStruct, InterfaceClass, InterfaceStruct, Constructor, Destructor,
		// the decompiler's names of kinds above
		Assignment = AssignmentStatement, Case = CaseStatement, DoWhile = DoStatement, InvocationExpression = MethodCallExpression,
		PostIncrementExpression = PostfixUnaryOperatorExpression, PostDecrementExpression = PostfixUnaryOperatorExpression,
		FieldReference = ElementReferenceExpression,
		// the user controls' name of the source file's kind
		File = SourceFile,
		// the short names of the statements are the same kinds (the decompiler checks If, Return, Try ...; the duplication code IfStatement, ReturnStatement ...)
		If = IfStatement, Else = ElseStatement, For = ForStatement, ForEach = ForEachStatement, Do = DoStatement, Try = TryStatement,
		Catch = CatchStatement, Return = ReturnStatement,
	}
	public enum BinaryOperatorType {
		None, Add, Subtract, Multiply, Divide, Modulus, IntegerDivision, ShiftLeft, ShiftRight, BitwiseAnd, BitwiseOr, ExclusiveOr,
		BooleanAnd, BooleanOr, Equality, Inequality, LessThan, LessOrEqual, Greater, GreaterOrEqual,
		Coalescing, Concatenation,
		// other names of the same operators
		LogicalAnd = BooleanAnd, LogicalOr = BooleanOr, Undefined = None, Addition = Add, Subtraction = Subtract,
		Equal = Equality, AreEqual = Equality, NotEqual = Inequality, GreaterThan = Greater, GreaterThanOrEqual = GreaterOrEqual,
		LessThanOrEqual = LessOrEqual
	}
	/// <summary>The operator of a logical operation (&amp;&amp;, ||).</summary>
	public enum LogicalOperator { None, And, Or }
	public enum AssignmentOperatorType {
		None, Assign, PlusEquals, MinusEquals, StarEquals, SlashEquals, PercentEquals, BitwiseAndEquals, BitwiseOrEquals,
		XorEquals, ShiftLeftEquals, ShiftRightEquals, BackSlashEquals, CaretEquals, ConcatEquals, CoalesceEquals,
		Add = PlusEquals, Subtract = MinusEquals
	}
	public enum UnaryOperatorType {
		None, UnaryPlus, UnaryNegation, Increment, Decrement, LogicalNot, BitwiseNot, Dereference, AddressOf,
		Minus = UnaryNegation, BinaryNot = BitwiseNot, PointerDereference = Dereference, Pointer = AddressOf
	}
	public enum RelationalOperator {
		None, EqualityCheck, InequalityCheck, LessThan, LessOrEqual, GreaterThan, GreaterOrEqual, IdentityEquality, IdentityInequality,
		/// <summary>A test that is true when its operand is not (Basic's If Not x, the decompiler's negated switch test).</summary>
		NegateResult,
		// other names of the same operators
		Equal = EqualityCheck, Equality = EqualityCheck, ValueEqual = EqualityCheck, ValueEquality = EqualityCheck,
		NotEqual = InequalityCheck, Inequality = InequalityCheck, Less = LessThan, LessEqual = LessOrEqual, LessThanOrEqual = LessOrEqual,
		Greater = GreaterThan, GreaterEqual = GreaterOrEqual, GreaterThanOrEqual = GreaterOrEqual
	}
	public enum PrimitiveType {
		Undefined, Unknown = Undefined, Void, Null, Bool, Boolean = Bool, Byte, Sbyte, Char, Short, Ushort, Int, Int32 = Int, Uint, Long, Ulong, Float, Single = Float,
		Double, Decimal, String, DateTime, Object,
		Character = Char, Integer = Int
	}
	public enum MemberVisibility {
		Unknown, None, Private, Protected, Internal, ProtectedInternal, ProtectedOrInternal = ProtectedInternal, ProtectedAssembly,
		ProtectedPublic, Public, Local
	}
	public enum ArgumentDirection { None, Normal = None, In, Out, Ref, InOut = Ref, ParamArray, Params = ParamArray }
	public enum AttributeTargetType { Unspecified, Assembly, Module, Type, Method, Field, Property, Event, Param, Return }
	public enum TypeReferenceType { None, Normal = None, Array, Pointer, Nullable }
	public enum TypeParameterDirection { None, In, Out, Contravariant = In, Covariant = Out }
	public enum ParserLanguageID { None, CSharp, Basic, JavaScript, Html, Xml, Css, Xaml, MinusMinus, JScriptSharp, Unknown = None, VB = Basic, VisualBasic = Basic, XAML = Xaml }
	[Flags]
	public enum ParsingMode { None = 0, BindComments = 1, SaveUserFormat = 2 }
	public enum SourceFileBuildAction { None, Build, Compile = Build, Content, EmbeddedResource, Page }
	/// <summary>The kind of a collection in the binary form of compact elements.</summary>
	public enum CollectionType { Element, Collection, Expression, TypeReferenceExpression, Member, TypeParameter, TypeParameterConstraint, Parameter, Attribute }
	public enum CssSelectorType { None, Element, Class, ClassName = Class, Hash, Id = Hash, Attribute, PseudoClass, Universal }
	public enum CssStyleFindingMode { ByClassName, ById }
	public static class ParserLanguage {
		/// <summary>The language of a name ("CSharp", "Basic", "JavaScript"...); None for others.</summary>
		public static ParserLanguageID FromString(string language) {
			ParserLanguageID result;
			return Enum.TryParse(language, true, out result) ? result : ParserLanguageID.None;
		}
	}
	/// <summary>Indexes of the element icons.</summary>
	public enum SolriNexIcons { iiStructure = 1, iiModule = 2, iiParameters = 35 }
}
