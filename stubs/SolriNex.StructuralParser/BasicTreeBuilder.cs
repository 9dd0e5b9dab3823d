// Stand-in for the add-in's Visual Basic parser: Roslyn parses the text and this maps its declarations, statements and
// expressions onto the element tree, in the element kinds (and through the shape helpers) of the C# builder.
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.CodeAnalysis;
using Microsoft.CodeAnalysis.VisualBasic;
using Microsoft.CodeAnalysis.VisualBasic.Syntax;
using static DevExpress.SolriNex.StructuralParser.CSharpTreeBuilder;

namespace DevExpress.SolriNex.StructuralParser {
	public class BasicTreeBuilder {
		readonly SourceFile _File;
		readonly SyntaxTree _Tree;

		public BasicTreeBuilder(SourceFile file, string code) {
			_File = file;
			_Tree = VisualBasicSyntaxTree.ParseText(code ?? string.Empty);
		}

		public void Build() {
			CompilationUnitSyntax root = (CompilationUnitSyntax)_Tree.GetRoot();
			_File.SetRange(RangeOf(root));
			foreach (StatementSyntax member in root.Members)
				Add(_File, member);
		}

		void Add(LanguageElement parent, StatementSyntax member) {
			LanguageElement element = null;
			switch (member) {
				case NamespaceBlockSyntax ns:
					element = new Namespace(ns.NamespaceStatement.Name.ToString());
					foreach (StatementSyntax child in ns.Members)
						Add(element, child);
					break;
				case TypeBlockSyntax type: {
					TypeDeclaration result = type is StructureBlockSyntax ? new Struct(type.BlockStatement.Identifier.Text) :
						type is InterfaceBlockSyntax ? new Interface(type.BlockStatement.Identifier.Text) : (TypeDeclaration)new Class(type.BlockStatement.Identifier.Text);
					if (type is ModuleBlockSyntax)
						result.SetElementType(LanguageElementType.Module);
					result.Visibility = VisibilityOf(type.BlockStatement.Modifiers, parent is TypeDeclaration ? MemberVisibility.Public : MemberVisibility.Internal);
					foreach (InheritsStatementSyntax inherits in type.Inherits)
						foreach (TypeSyntax baseType in inherits.Types)
							result.SetPrimaryAncestor(new TypeReferenceExpression(baseType.ToString()));
					foreach (ImplementsStatementSyntax implements in type.Implements)
						foreach (TypeSyntax baseType in implements.Types)
							result.AddSecondaryAncestor(new TypeReferenceExpression(baseType.ToString()));
					foreach (StatementSyntax child in type.Members)
						Add(result, child);
					element = result;
					break;
				}
				case EnumBlockSyntax enumBlock: {
					Enumeration result = new Enumeration(enumBlock.EnumStatement.Identifier.Text);
					result.Visibility = VisibilityOf(enumBlock.EnumStatement.Modifiers, parent is TypeDeclaration ? MemberVisibility.Public : MemberVisibility.Internal);
					foreach (StatementSyntax child in enumBlock.Members) {
						EnumMemberDeclarationSyntax enumMember = child as EnumMemberDeclarationSyntax;
						if (enumMember != null) {
							Field field = new Field(enumMember.Identifier.Text) { Visibility = MemberVisibility.Public };
							field.SetRange(RangeOf(enumMember));
							result.AddNode(field);
						}
					}
					element = result;
					break;
				}
				case MethodBlockBaseSyntax method: {
					MethodBaseSyntax statement = method.BlockStatement;
					string name = statement is MethodStatementSyntax ? ((MethodStatementSyntax)statement).Identifier.Text :
						statement is SubNewStatementSyntax ? "New" : statement.ToString();
					Method result = new Method(name) { Visibility = VisibilityOf(statement.Modifiers, MemberVisibility.Public) };
					if (statement is SubNewStatementSyntax)
						result.MethodType = MethodTypeEnum.Constructor;
					else if (statement.IsKind(SyntaxKind.FunctionStatement))
						result.MethodType = MethodTypeEnum.Function;
					if (statement.ParameterList != null)
						foreach (ParameterSyntax parameter in statement.ParameterList.Parameters)
							result.AddParameter(BuildParameter(parameter));
					element = AddStatements(result, method.Statements);
					break;
				}
				case PropertyBlockSyntax property: {
					// Get and Set as the C# builder makes get and set: their own visibility or the property's, their parameters and statements
					Property result = new Property(property.PropertyStatement.Identifier.Text) { Visibility = VisibilityOf(property.PropertyStatement.Modifiers, MemberVisibility.Public) };
					foreach (AccessorBlockSyntax accessor in property.Accessors) {
						Method method = Place(accessor.IsKind(SyntaxKind.GetAccessorBlock) ? (Method)new Get() : new Set(), accessor);
						method.Visibility = VisibilityOf(accessor.AccessorStatement.Modifiers, result.Visibility);
						if (accessor.AccessorStatement.ParameterList != null)
							foreach (ParameterSyntax parameter in accessor.AccessorStatement.ParameterList.Parameters)
								method.AddParameter(BuildParameter(parameter));
						result.AddNode(AddStatements(method, accessor.Statements));
						if (method is Get) result.Getter = (Get)method;
						else result.Setter = (Set)method;
					}
					element = result;
					break;
				}
				case PropertyStatementSyntax property:
					element = new Property(property.Identifier.Text) { Visibility = VisibilityOf(property.Modifiers, MemberVisibility.Public) };
					break;
				case FieldDeclarationSyntax field:
					foreach (VariableDeclaratorSyntax declarator in field.Declarators)
						foreach (ModifiedIdentifierSyntax name in declarator.Names) {
							// a Dim field is private, but public in a structure
							Field result = new Field(name.Identifier.Text) { Visibility = VisibilityOf(field.Modifiers, parent is Struct ? MemberVisibility.Public : MemberVisibility.Private) };
							result.SetRange(RangeOf(name));
							if (declarator.AsClause != null)
								result.MemberType = declarator.AsClause.Type().ToString();
							parent.AddNode(result);
						}
					return;
			}
			if (element == null)
				return;
			element.SetRange(RangeOf(member));
			parent.AddNode(element);
		}
		/// <summary>The visibility the modifiers name, else the default given.</summary>
		static MemberVisibility VisibilityOf(SyntaxTokenList modifiers, MemberVisibility byDefault) {
			bool isProtected = modifiers.Any(SyntaxKind.ProtectedKeyword), isFriend = modifiers.Any(SyntaxKind.FriendKeyword);
			return modifiers.Any(SyntaxKind.PublicKeyword) ? MemberVisibility.Public : isProtected && isFriend ? MemberVisibility.ProtectedInternal : isProtected ? MemberVisibility.Protected :
				isFriend ? MemberVisibility.Internal : modifiers.Any(SyntaxKind.PrivateKeyword) ? MemberVisibility.Private : byDefault;
		}
		static Param BuildParameter(ParameterSyntax parameter) {
			Param param = Place(new Param(parameter.Identifier.Identifier.Text), parameter);
			if (parameter.AsClause != null)
				param.MemberType = parameter.AsClause.Type.ToString();
			return param;
		}

		T AddStatements<T>(T owner, SyntaxList<StatementSyntax> statements) where T : LanguageElement {
			foreach (StatementSyntax statement in statements)
				AddStatement(owner, statement);
			return owner;
		}
		void AddStatement(LanguageElement parent, StatementSyntax statement) {
			LocalDeclarationStatementSyntax local = statement as LocalDeclarationStatementSyntax;
			if (local != null) {
				bool isConst = local.Modifiers.Any(m => m.IsKind(SyntaxKind.ConstKeyword));
				AddLocals(parent, local.Declarators.SelectMany(declarator => declarator.Names.Select(name => BuildLocal(declarator, name, isConst))));
				return;
			}
			parent.AddNode(BuildStatement(statement));
		}
		/// <summary>A name of a Dim: typed by its As clause (implicitly without one), with the value of its = or As New.</summary>
		Variable BuildLocal(VariableDeclaratorSyntax declarator, ModifiedIdentifierSyntax name, bool isConst) {
			AsNewClauseSyntax asNew = declarator.AsClause as AsNewClauseSyntax;
			Expression value = declarator.Initializer != null ? BuildExpression(declarator.Initializer.Value) : asNew != null ? BuildExpression(asNew.NewExpression) : null;
			return Local(name.Identifier, declarator.Names.Count == 1 ? (SyntaxNode)declarator : name, declarator.AsClause == null ? null : BuildType(declarator.AsClause.Type()), value, isConst);
		}
		/// <summary>If ... Then with its ElseIf parts: each an Else that holds the next If, as C#'s else if.</summary>
		If BuildIf(SyntaxNode node, ExpressionSyntax condition, SyntaxList<StatementSyntax> statements, IEnumerable<ElseIfBlockSyntax> elseIfs, SyntaxNode elseNode, SyntaxList<StatementSyntax> elseStatements) {
			If result = AddStatements(With(Place(new If(), node), BuildExpression(condition)), statements);
			ElseIfBlockSyntax elseIf = elseIfs.FirstOrDefault();
			Else elseStatement = elseIf != null ? Place(new Else(), elseIf) : elseNode != null ? AddStatements(Place(new Else(), elseNode), elseStatements) : null;
			if (elseIf != null) {
				elseStatement.SetElementType(LanguageElementType.IfElseIfStatement);
				elseStatement.AddNode(BuildIf(elseIf, elseIf.ElseIfStatement.Condition, elseIf.Statements, elseIfs.Skip(1), elseNode, elseStatements));
			}
			if (elseStatement != null) {
				result.SetElementType(LanguageElementType.IfElseStatement);
				result.AddNode(elseStatement);
			}
			return result;
		}

		LanguageElement BuildStatement(StatementSyntax statement) {
			switch (statement) {
				case AssignmentStatementSyntax assignment:
					return Place(new Assignment(BuildExpression(assignment.Left), BuildExpression(assignment.Right)) { AssignmentOperator = AssignmentOperatorOf(assignment.Kind()) }, statement);
				case ExpressionStatementSyntax expression:
					return ExpressionStatement(BuildExpression(expression.Expression), statement);
				case CallStatementSyntax call:
					return ExpressionStatement(BuildExpression(call.Invocation), statement);
				case MultiLineIfBlockSyntax ifBlock:
					return BuildIf(ifBlock, ifBlock.IfStatement.Condition, ifBlock.Statements, ifBlock.ElseIfBlocks, ifBlock.ElseBlock, ifBlock.ElseBlock == null ? default(SyntaxList<StatementSyntax>) : ifBlock.ElseBlock.Statements);
				case SingleLineIfStatementSyntax ifStatement:
					return BuildIf(ifStatement, ifStatement.Condition, ifStatement.Statements, Enumerable.Empty<ElseIfBlockSyntax>(), ifStatement.ElseClause, ifStatement.ElseClause == null ? default(SyntaxList<StatementSyntax>) : ifStatement.ElseClause.Statements);
				case ForBlockSyntax forBlock: {
					// For i = from To limit Step s: the start (a declared local, or the assignment), the limit as the condition, the step as the iteration
					ForStatementSyntax header = forBlock.ForStatement;
					For result = Place(new For(), forBlock);
					VariableDeclaratorSyntax declarator = header.ControlVariable as VariableDeclaratorSyntax;
					if (declarator != null)
						result.AddDetailNode(Local(declarator.Names[0].Identifier, declarator, declarator.AsClause == null ? null : BuildType(declarator.AsClause.Type()), BuildExpression(header.FromValue), false));
					else {
						Expression start = new AssignmentExpression(BuildExpression((ExpressionSyntax)header.ControlVariable), AssignmentOperatorType.Assign, BuildExpression(header.FromValue));
						start.SetRange(new SourceRange(RangeOf(header.ControlVariable).Start, RangeOf(header.FromValue).End));
						result.AddInitializer(start);
					}
					result.Condition = BuildExpression(header.ToValue);
					if (header.StepClause != null)
						result.AddIncrementor(BuildExpression(header.StepClause.StepValue));
					return AddStatements(result, forBlock.Statements);
				}
				case ForEachBlockSyntax forEach: {
					VisualBasicSyntaxNode control = forEach.ForEachStatement.ControlVariable;
					VariableDeclaratorSyntax declarator = control as VariableDeclaratorSyntax;
					LanguageElement variable = declarator != null ? Local(declarator.Names[0].Identifier, declarator, declarator.AsClause == null ? null : BuildType(declarator.AsClause.Type()), null, false) : (LanguageElement)BuildExpression((ExpressionSyntax)control);
					return AddStatements(With(Place(new ForEach(), forEach), variable, BuildExpression(forEach.ForEachStatement.Expression)), forEach.Statements);
				}
				case WhileBlockSyntax whileBlock:
					return AddStatements(With(Place(new While(), whileBlock), BuildExpression(whileBlock.WhileStatement.Condition)), whileBlock.Statements);
				case DoLoopBlockSyntax doBlock: {
					// Do While/Until ... Loop tests first (a while), Do ... Loop While/Until last; Until is the inverted condition
					WhileOrUntilClauseSyntax clause = doBlock.DoStatement.WhileOrUntilClause ?? doBlock.LoopStatement.WhileOrUntilClause;
					Expression condition = clause == null ? null : BuildExpression(clause.Condition);
					if (clause != null && clause.IsKind(SyntaxKind.UntilClause))
						condition = Place(new LogicalInversion(condition), clause);
					Statement result = doBlock.DoStatement.WhileOrUntilClause != null ? (Statement)new While() : new Do();
					return AddStatements(With(Place(result, doBlock), condition), doBlock.Statements);
				}
				case SelectBlockSyntax select: {
					Switch result = With(Place(new Switch(), select), BuildExpression(select.SelectStatement.Expression));
					foreach (CaseBlockSyntax caseBlock in select.CaseBlocks) {
						Case caseStatement = Place(new Case(), caseBlock);
						foreach (CaseClauseSyntax clause in caseBlock.CaseStatement.Cases)
							caseStatement.AddDetailNode(With(Place(new CaseClause(clause is ElseCaseClauseSyntax ? "default" : "case"), clause), BuildExpression((clause as SimpleCaseClauseSyntax)?.Value)));
						result.AddNode(AddStatements(caseStatement, caseBlock.Statements));
					}
					return result;
				}
				case TryBlockSyntax tryBlock: {
					Try result = AddStatements(Place(new Try(), tryBlock), tryBlock.Statements);
					foreach (CatchBlockSyntax catchBlock in tryBlock.CatchBlocks) {
						CatchStatementSyntax header = catchBlock.CatchStatement;
						Variable exception = header.IdentifierName == null ? null : Place(new Variable(header.IdentifierName.Identifier.Text), header.IdentifierName);
						if (exception != null && header.AsClause != null)
							exception.MemberTypeReference = BuildType(header.AsClause.Type);
						result.AddNode(AddStatements(With(Place(new Catch(), catchBlock), exception), catchBlock.Statements));
					}
					if (tryBlock.FinallyBlock != null)
						result.AddNode(AddStatements(Place(new Finally(), tryBlock.FinallyBlock), tryBlock.FinallyBlock.Statements));
					return result;
				}
				case UsingBlockSyntax usingBlock: {
					UsingStatement result = With(Place(new UsingStatement(), usingBlock), BuildExpression(usingBlock.UsingStatement.Expression));
					foreach (VariableDeclaratorSyntax declarator in usingBlock.UsingStatement.Variables)
						foreach (ModifiedIdentifierSyntax name in declarator.Names)
							result.AddDetailNode(BuildLocal(declarator, name, false));
					return AddStatements(result, usingBlock.Statements);
				}
				case SyncLockBlockSyntax syncLock:
					return AddStatements(Place(new Lock(BuildExpression(syncLock.SyncLockStatement.Expression)), syncLock), syncLock.Statements);
				case ReturnStatementSyntax returnStatement:
					return With(Place(new Return(), statement), BuildExpression(returnStatement.Expression));
				case ThrowStatementSyntax throwStatement:
					return With(Place(new Throw(), statement), BuildExpression(throwStatement.Expression));
				case YieldStatementSyntax yieldStatement:
					return With(Place(new Statement(LanguageElementType.Yield, "yield"), statement), BuildExpression(yieldStatement.Expression));
				case ExitStatementSyntax exit:
					// Exit Sub/Function/Property leaves the method; the others leave their block
					return exit.IsKind(SyntaxKind.ExitSubStatement) || exit.IsKind(SyntaxKind.ExitFunctionStatement) || exit.IsKind(SyntaxKind.ExitPropertyStatement) ? Place(new Return(), statement) : (Statement)Place(new Break(), statement);
				case ContinueStatementSyntax _:
					return Place(new Continue(), statement);
			}
			return Place(new Statement(LanguageElementType.Statement, statement.ToString()), statement);
		}

		TypeReferenceExpression BuildType(TypeSyntax type) {
			if (type == null) return null;
			TypeReferenceExpression result;
			switch (type) {
				case ArrayTypeSyntax array: result = new TypeReferenceExpression(BuildType(array.ElementType), array.RankSpecifiers[0].Rank); break;
				case NullableTypeSyntax nullable: result = new TypeReferenceExpression(BuildType(nullable.ElementType), TypeReferenceType.Nullable); break;
				case QualifiedNameSyntax qualified:
					result = BuildType(qualified.Right);
					result.Qualifier = BuildType(qualified.Left);
					break;
				case GenericNameSyntax generic:
					result = new TypeReferenceExpression(generic.Identifier.Text);
					foreach (TypeSyntax argument in generic.TypeArgumentList.Arguments)
						result.AddTypeArgument(BuildType(argument));
					break;
				default: result = new TypeReferenceExpression(type.ToString()); break;
			}
			return Place(result, type);
		}

		Expression BuildExpression(ExpressionSyntax expression) {
			if (expression == null) return null;
			Expression result = BuildExpressionCore(expression);
			if (result.Range.IsEmpty)
				Place(result, expression);
			return result;
		}
		Expression[] BuildExpressions(IEnumerable<ExpressionSyntax> expressions) { return expressions.Select(BuildExpression).ToArray(); }
		/// <summary>The values of an argument list (named ones by their value; omitted ones left out).</summary>
		Expression[] BuildArguments(ArgumentListSyntax arguments) {
			return arguments == null ? new Expression[0] : BuildExpressions(arguments.Arguments.OfType<SimpleArgumentSyntax>().Select(argument => argument.Expression));
		}
		Expression BuildExpressionCore(ExpressionSyntax expression) {
			switch (expression) {
				case LiteralExpressionSyntax literal:
					return Primitive(literal.Token, literal.IsKind(SyntaxKind.NothingLiteralExpression));
				case IdentifierNameSyntax identifier:
					return new ElementReferenceExpression(identifier.Identifier.Text);
				case GenericNameSyntax generic: {
					ElementReferenceExpression result = new ElementReferenceExpression(generic.Identifier.Text);
					foreach (TypeSyntax argument in generic.TypeArgumentList.Arguments)
						result.AddTypeArgument(BuildType(argument));
					return result;
				}
				case PredefinedTypeSyntax predefined:
					return new TypeReferenceExpression(predefined.Keyword.Text);
				case MemberAccessExpressionSyntax memberAccess: {
					ElementReferenceExpression result = new QualifiedElementReference(BuildExpression(memberAccess.Expression), memberAccess.Name.Identifier.Text);
					result.SetElementType(LanguageElementType.PropertyReferenceExpression);
					GenericNameSyntax genericName = memberAccess.Name as GenericNameSyntax;
					if (genericName != null)
						foreach (TypeSyntax argument in genericName.TypeArgumentList.Arguments)
							result.AddTypeArgument(BuildType(argument));
					return result;
				}
				case InvocationExpressionSyntax invocation: {
					// a call or an index (Basic writes both with parentheses): a call, as the text alone can tell
					MethodCallExpression result = Call(BuildExpression(invocation.Expression));
					foreach (Expression argument in BuildArguments(invocation.ArgumentList))
						result.AddArgument(argument);
					return result;
				}
				case ObjectCreationExpressionSyntax creation: {
					ObjectCreationExpression result = new ObjectCreationExpression(BuildType(creation.Type)) { Name = creation.Type.ToString() };
					foreach (Expression argument in BuildArguments(creation.ArgumentList))
						result.AddArgument(argument);
					ObjectCollectionInitializerSyntax collection = creation.Initializer as ObjectCollectionInitializerSyntax;
					if (collection != null)
						foreach (Expression item in BuildExpressions(collection.Initializer.Initializers))
							result.AddArgument(item);
					return result;
				}
				case ArrayCreationExpressionSyntax arrayCreation:
					return new ArrayCreateExpression(BuildType(arrayCreation.Type), BuildArguments(arrayCreation.ArrayBounds)) { Name = arrayCreation.Type.ToString(), Initializer = (ArrayInitializerExpression)BuildExpression(arrayCreation.Initializer) };
				case CollectionInitializerSyntax initializer:
					return With(new ArrayInitializerExpression(), BuildExpressions(initializer.Initializers));
				case ParenthesizedExpressionSyntax parenthesized:
					return new ParenthesizedExpression(BuildExpression(parenthesized.Expression));
				case BinaryExpressionSyntax binary:
					return Binary(BuildExpression(binary.Left), BinaryOperatorOf(binary.Kind()), BuildExpression(binary.Right), binary.OperatorToken.Text);
				case UnaryExpressionSyntax unary:
					return Prefix(UnaryOperatorOf(unary.Kind()), BuildExpression(unary.Operand), unary.OperatorToken.Text);
				case TypeOfExpressionSyntax typeOf:
					return TypeTest(BuildExpression(typeOf.Expression), BuildType(typeOf.Type), typeOf.OperatorToken.Text);
				case TernaryConditionalExpressionSyntax conditional:
					return With(new Expression(LanguageElementType.ConditionalExpression), BuildExpression(conditional.Condition), BuildExpression(conditional.WhenTrue), BuildExpression(conditional.WhenFalse));
				case BinaryConditionalExpressionSyntax coalesce:
					return Binary(BuildExpression(coalesce.FirstExpression), BinaryOperatorType.Coalescing, BuildExpression(coalesce.SecondExpression), "If");
				case CastExpressionSyntax cast:
					return With(new Expression(LanguageElementType.CastExpression), BuildType(cast.Type), BuildExpression(cast.Expression));
				case GetTypeExpressionSyntax getType:
					return With(new Expression(LanguageElementType.TypeOfExpression, "typeof"), BuildType(getType.Type));
				case MeExpressionSyntax _:
				case MyClassExpressionSyntax _:
					return new ThisReferenceExpression();
				case MyBaseExpressionSyntax _:
					return new BaseReferenceExpression();
				case AwaitExpressionSyntax awaitExpression:
					return With(new Expression(LanguageElementType.AwaitExpression, "await"), BuildExpression(awaitExpression.Expression));
				case LambdaExpressionSyntax lambda: {
					Expression result = new Expression(LanguageElementType.LambdaExpression);
					if (lambda.SubOrFunctionHeader.ParameterList != null)
						foreach (ParameterSyntax parameter in lambda.SubOrFunctionHeader.ParameterList.Parameters)
							result.AddDetailNode(BuildParameter(parameter));
					SingleLineLambdaExpressionSyntax single = lambda as SingleLineLambdaExpressionSyntax;
					if (single == null)
						return AddStatements(result, ((MultiLineLambdaExpressionSyntax)lambda).Statements);
					if (single.Body is StatementSyntax)
						AddStatement(result, (StatementSyntax)single.Body);
					else
						result.AddNode(BuildExpression((ExpressionSyntax)single.Body));
					return result;
				}
				case TypeSyntax type:
					return BuildType(type);
			}
			return new Expression(LanguageElementType.SimpleExpression, expression.ToString());
		}

		static readonly Dictionary<SyntaxKind, BinaryOperatorType> _BinaryOperators = new Dictionary<SyntaxKind, BinaryOperatorType> {
			{ SyntaxKind.AddExpression, BinaryOperatorType.Add }, { SyntaxKind.SubtractExpression, BinaryOperatorType.Subtract },
			{ SyntaxKind.MultiplyExpression, BinaryOperatorType.Multiply }, { SyntaxKind.DivideExpression, BinaryOperatorType.Divide },
			{ SyntaxKind.IntegerDivideExpression, BinaryOperatorType.IntegerDivision }, { SyntaxKind.ModuloExpression, BinaryOperatorType.Modulus },
			{ SyntaxKind.LeftShiftExpression, BinaryOperatorType.ShiftLeft }, { SyntaxKind.RightShiftExpression, BinaryOperatorType.ShiftRight },
			{ SyntaxKind.AndExpression, BinaryOperatorType.BitwiseAnd }, { SyntaxKind.OrExpression, BinaryOperatorType.BitwiseOr },
			{ SyntaxKind.ExclusiveOrExpression, BinaryOperatorType.ExclusiveOr }, { SyntaxKind.ConcatenateExpression, BinaryOperatorType.Concatenation },
			{ SyntaxKind.AndAlsoExpression, BinaryOperatorType.BooleanAnd }, { SyntaxKind.OrElseExpression, BinaryOperatorType.BooleanOr },
			{ SyntaxKind.EqualsExpression, BinaryOperatorType.Equality }, { SyntaxKind.NotEqualsExpression, BinaryOperatorType.Inequality },
			{ SyntaxKind.IsExpression, BinaryOperatorType.Equality }, { SyntaxKind.IsNotExpression, BinaryOperatorType.Inequality },
			{ SyntaxKind.LessThanExpression, BinaryOperatorType.LessThan }, { SyntaxKind.LessThanOrEqualExpression, BinaryOperatorType.LessOrEqual },
			{ SyntaxKind.GreaterThanExpression, BinaryOperatorType.Greater }, { SyntaxKind.GreaterThanOrEqualExpression, BinaryOperatorType.GreaterOrEqual }
		};
		static BinaryOperatorType BinaryOperatorOf(SyntaxKind kind) {
			BinaryOperatorType result;
			return _BinaryOperators.TryGetValue(kind, out result) ? result : BinaryOperatorType.None;
		}
		static UnaryOperatorType UnaryOperatorOf(SyntaxKind kind) {
			return kind == SyntaxKind.NotExpression ? UnaryOperatorType.LogicalNot : kind == SyntaxKind.UnaryMinusExpression ? UnaryOperatorType.UnaryNegation :
				kind == SyntaxKind.UnaryPlusExpression ? UnaryOperatorType.UnaryPlus : UnaryOperatorType.None;
		}
		static readonly Dictionary<SyntaxKind, AssignmentOperatorType> _AssignmentOperators = new Dictionary<SyntaxKind, AssignmentOperatorType> {
			{ SyntaxKind.AddAssignmentStatement, AssignmentOperatorType.PlusEquals }, { SyntaxKind.SubtractAssignmentStatement, AssignmentOperatorType.MinusEquals },
			{ SyntaxKind.MultiplyAssignmentStatement, AssignmentOperatorType.StarEquals }, { SyntaxKind.DivideAssignmentStatement, AssignmentOperatorType.SlashEquals },
			{ SyntaxKind.IntegerDivideAssignmentStatement, AssignmentOperatorType.BackSlashEquals }, { SyntaxKind.ExponentiateAssignmentStatement, AssignmentOperatorType.CaretEquals },
			{ SyntaxKind.ConcatenateAssignmentStatement, AssignmentOperatorType.ConcatEquals }, { SyntaxKind.LeftShiftAssignmentStatement, AssignmentOperatorType.ShiftLeftEquals },
			{ SyntaxKind.RightShiftAssignmentStatement, AssignmentOperatorType.ShiftRightEquals }
		};
		static AssignmentOperatorType AssignmentOperatorOf(SyntaxKind kind) {
			AssignmentOperatorType result;
			return _AssignmentOperators.TryGetValue(kind, out result) ? result : AssignmentOperatorType.Assign;
		}
	}
}
