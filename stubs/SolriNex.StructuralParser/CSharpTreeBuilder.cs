// Stand-in for the add-in's C# parser: Roslyn parses the text and this maps its syntax onto the element tree.
using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.CodeAnalysis;
using Microsoft.CodeAnalysis.CSharp;
using Microsoft.CodeAnalysis.CSharp.Syntax;

namespace DevExpress.SolriNex.StructuralParser {
	public class CSharpTreeBuilder {
		readonly SourceFile _File;
		readonly SyntaxTree _Tree;

		public CSharpTreeBuilder(SourceFile file, string code) {
			_File = file;
			_Tree = CSharpSyntaxTree.ParseText(code ?? string.Empty);
		}

		public void Build() {
			CompilationUnitSyntax root = (CompilationUnitSyntax)_Tree.GetRoot();
			_File.SetRange(RangeOf(root));
			AddUsings(_File, root.Usings);
			foreach (MemberDeclarationSyntax member in root.Members)
				AddMember(_File, member);
		}

		/// <summary>Parses one expression (for callers that build trees from text).</summary>
		public static Expression ParseExpression(string text) {
			CSharpTreeBuilder builder = new CSharpTreeBuilder(new SourceFile(), string.Empty);
			return builder.BuildExpression(SyntaxFactory.ParseExpression(text ?? string.Empty));
		}

		/// <summary>Parses one type name.</summary>
		public static TypeReferenceExpression ParseType(string text) {
			CSharpTreeBuilder builder = new CSharpTreeBuilder(new SourceFile(), string.Empty);
			return builder.BuildType(SyntaxFactory.ParseTypeName(text ?? string.Empty));
		}

		// the helpers below are the shapes the Basic builder makes too (Roslyn's nodes and tokens of either language)
		internal static SourceRange RangeOf(SyntaxNode node) { return RangeOf(node.GetLocation().GetLineSpan()); }
		internal static SourceRange RangeOf(SyntaxToken token) { return RangeOf(token.GetLocation().GetLineSpan()); }
		static SourceRange RangeOf(FileLinePositionSpan span) {
			return new SourceRange(span.StartLinePosition.Line + 1, span.StartLinePosition.Character + 1,
				span.EndLinePosition.Line + 1, span.EndLinePosition.Character + 1);
		}
		internal static T Place<T>(T element, SyntaxNode node) where T : LanguageElement {
			element.SetRange(RangeOf(node));
			return element;
		}
		/// <summary>The element with the given detail nodes (those that are null left out).</summary>
		internal static T With<T>(T element, params LanguageElement[] details) where T : LanguageElement {
			foreach (LanguageElement detail in details)
				if (detail != null)
					element.AddDetailNode(detail);
			return element;
		}

		void AddUsings(LanguageElement parent, SyntaxList<UsingDirectiveSyntax> usings) {
			foreach (UsingDirectiveSyntax usingDirective in usings) {
				NamespaceReference reference = usingDirective.Alias != null ? new AliasDeclaration(usingDirective.Alias.Name.Identifier.Text, usingDirective.Name.ToString()) : new NamespaceReference(usingDirective.Name.ToString());
				Place(reference, usingDirective);
				parent.AddNode(reference);
			}
		}

		void AddMember(LanguageElement parent, MemberDeclarationSyntax member) {
			LanguageElement element = BuildMember(member);
			if (element != null)
				parent.AddNode(element);
		}

		LanguageElement BuildMember(MemberDeclarationSyntax member) {
			NamespaceDeclarationSyntax ns = member as NamespaceDeclarationSyntax;
			if (ns != null) {
				Namespace result = Place(new Namespace(ns.Name.ToString()), ns);
				result.SetNameRange(RangeOf(ns.Name));
				AddUsings(result, ns.Usings);
				foreach (MemberDeclarationSyntax child in ns.Members)
					AddMember(result, child);
				return result;
			}
			BaseTypeDeclarationSyntax type = member as BaseTypeDeclarationSyntax;
			if (type != null)
				return BuildType(type);
			DelegateDeclarationSyntax del = member as DelegateDeclarationSyntax;
			if (del != null) {
				DelegateDefinition result = Place(new DelegateDefinition(del.Identifier.Text), del);
				SetModifiers(result, del.Modifiers, del.AttributeLists);
				SetTopLevelVisibility(result, del);
				result.SetNameRange(RangeOf(del.Identifier));
				result.MemberTypeReference = BuildType(del.ReturnType);
				foreach (ParameterSyntax parameter in del.ParameterList.Parameters)
					result.AddDetailNode(BuildParameter(parameter));
				return result;
			}
			MethodDeclarationSyntax method = member as MethodDeclarationSyntax;
			if (method != null) {
				Method result = Place(new Method(method.Identifier.Text), method);
				result.SetNameRange(RangeOf(method.Identifier));
				SetModifiers(result, method.Modifiers, method.AttributeLists);
				result.MethodType = method.ReturnType.ToString() == "void" ? MethodTypeEnum.Void : MethodTypeEnum.Function;
				result.MemberTypeReference = BuildType(method.ReturnType);
				if (method.TypeParameterList != null)
					foreach (TypeParameterSyntax typeParameter in method.TypeParameterList.Parameters)
						result.AddTypeParameter(Place(new TypeParameter(typeParameter.Identifier.Text), typeParameter));
				AddParameters(result, method.ParameterList);
				AddBody(result, method.Body, method.ExpressionBody);
				return result;
			}
			ConstructorDeclarationSyntax ctor = member as ConstructorDeclarationSyntax;
			if (ctor != null) {
				Method result = Place(new Method(ctor.Identifier.Text), ctor);
				result.SetNameRange(RangeOf(ctor.Identifier));
				SetModifiers(result, ctor.Modifiers, ctor.AttributeLists);
				result.MethodType = MethodTypeEnum.Constructor;
				AddParameters(result, ctor.ParameterList);
				if (ctor.Initializer != null) {
					MethodCallExpression call = Place(new ConstructorInitializer(ctor.Initializer.ThisOrBaseKeyword.Text), ctor.Initializer);
					foreach (ArgumentSyntax argument in ctor.Initializer.ArgumentList.Arguments)
						call.AddArgument(BuildExpression(argument.Expression));
					result.AddDetailNode(call);
				}
				AddBody(result, ctor.Body, ctor.ExpressionBody);
				return result;
			}
			DestructorDeclarationSyntax dtor = member as DestructorDeclarationSyntax;
			if (dtor != null) {
				Method result = Place(new Method("~" + dtor.Identifier.Text), dtor);
				result.MethodType = MethodTypeEnum.Destructor;
				AddBody(result, dtor.Body, dtor.ExpressionBody);
				return result;
			}
			OperatorDeclarationSyntax op = member as OperatorDeclarationSyntax;
			if (op != null) {
				Method result = Place(new Method("op_" + op.OperatorToken.Text), op);
				SetModifiers(result, op.Modifiers, op.AttributeLists);
				result.MethodType = MethodTypeEnum.Operator;
				result.MemberTypeReference = BuildType(op.ReturnType);
				AddParameters(result, op.ParameterList);
				AddBody(result, op.Body, op.ExpressionBody);
				return result;
			}
			BasePropertyDeclarationSyntax property = member as BasePropertyDeclarationSyntax;
			if (property != null) {
				EventDeclarationSyntax evt = property as EventDeclarationSyntax;
				if (evt != null) {
					Event result = Place(new Event(evt.Identifier.Text), evt);
					result.SetNameRange(RangeOf(evt.Identifier));
					SetModifiers(result, evt.Modifiers, evt.AttributeLists);
					result.MemberTypeReference = BuildType(evt.Type);
					AddAccessors(result, evt.AccessorList);
					foreach (LanguageElement node in result.Nodes) {
						if (node.Name == "add") result.AddMethod = (Method)node;
						else if (node.Name == "remove") result.RemoveMethod = (Method)node;
					}
					return result;
				}
				string name = property is PropertyDeclarationSyntax ? ((PropertyDeclarationSyntax)property).Identifier.Text : "this";
				Property prop = Place(new Property(name), property);
				SetModifiers(prop, property.Modifiers, property.AttributeLists);
				prop.MemberTypeReference = BuildType(property.Type);
				IndexerDeclarationSyntax indexer = property as IndexerDeclarationSyntax;
				if (indexer != null)
					foreach (ParameterSyntax parameter in indexer.ParameterList.Parameters)
						prop.AddDetailNode(BuildParameter(parameter));
				PropertyDeclarationSyntax propertySyntax = property as PropertyDeclarationSyntax;
				if (propertySyntax != null) {
					prop.SetNameRange(RangeOf(propertySyntax.Identifier));
					if (propertySyntax.ExpressionBody != null) {
						Method getter = Place(new Get(), propertySyntax.ExpressionBody);
						AddBody(getter, null, propertySyntax.ExpressionBody);
						prop.AddNode(getter);
						prop.Getter = (Get)getter;
					}
					prop.IsAutoImplemented = property.AccessorList != null && property.AccessorList.Accessors.All(a => a.Body == null && a.ExpressionBody == null);
				}
				AddAccessors(prop, property.AccessorList);
				foreach (LanguageElement node in prop.Nodes) {
					if (node.Name == "get") prop.Getter = (Get)node;
					else if (node.Name == "set") prop.Setter = (Set)node;
				}
				return prop;
			}
			BaseFieldDeclarationSyntax field = member as BaseFieldDeclarationSyntax;
			if (field != null) {
				// one declaration of several variables becomes a field per variable; the first stands for the declaration
				LanguageElement first = null;
				foreach (VariableDeclaratorSyntax variable in field.Declaration.Variables) {
					BaseVariable result = field is EventFieldDeclarationSyntax ? (BaseVariable)new Field(variable.Identifier.Text) : new Field(variable.Identifier.Text);
					if (field is EventFieldDeclarationSyntax)
						result.SetElementType(LanguageElementType.Event);
					Place(result, variable);
					result.SetNameRange(RangeOf(variable.Identifier));
					SetModifiers(result, field.Modifiers, field.AttributeLists);
					result.IsConst = field.Modifiers.Any(m => m.IsKind(SyntaxKind.ConstKeyword));
					result.MemberTypeReference = BuildType(field.Declaration.Type);
					if (variable.Initializer != null)
						result.SetExpression(BuildExpression(variable.Initializer.Value));
					if (first == null)
						first = result;
					else
						_PendingSiblings.Add(result);
				}
				return first;
			}
			return null;
		}
		readonly List<LanguageElement> _PendingSiblings = new List<LanguageElement>();

		TypeDeclaration BuildType(BaseTypeDeclarationSyntax type) {
			TypeDeclaration result;
			switch (type.Kind()) {
				case SyntaxKind.StructDeclaration: result = new Struct(type.Identifier.Text); break;
				case SyntaxKind.InterfaceDeclaration: result = new Interface(type.Identifier.Text); break;
				case SyntaxKind.EnumDeclaration: result = new Enumeration(type.Identifier.Text); break;
				default: result = new Class(type.Identifier.Text); break;
			}
			Place(result, type);
			result.SetNameRange(RangeOf(type.Identifier));
			SetModifiers(result, type.Modifiers, type.AttributeLists);
			SetTopLevelVisibility(result, type);
			if (type.BaseList != null) {
				bool first = true;
				foreach (BaseTypeSyntax baseType in type.BaseList.Types) {
					TypeReferenceExpression reference = BuildType(baseType.Type);
					// the first ancestor of a class stands as its primary ancestor; interfaces are secondary
					if (first && result is Class && !LooksLikeInterface(baseType.Type.ToString()))
						result.SetPrimaryAncestor(reference);
					else
						result.AddSecondaryAncestor(reference);
					first = false;
				}
			}
			TypeDeclarationSyntax typeDeclaration = type as TypeDeclarationSyntax;
			if (typeDeclaration != null) {
				if (typeDeclaration.TypeParameterList != null)
					foreach (TypeParameterSyntax typeParameter in typeDeclaration.TypeParameterList.Parameters)
						result.AddTypeParameter(Place(new TypeParameter(typeParameter.Identifier.Text), typeParameter));
				foreach (MemberDeclarationSyntax member in typeDeclaration.Members) {
					AddMember(result, member);
					foreach (LanguageElement sibling in _PendingSiblings)
						result.AddNode(sibling);
					_PendingSiblings.Clear();
				}
			}
			EnumDeclarationSyntax enumDeclaration = type as EnumDeclarationSyntax;
			if (enumDeclaration != null)
				foreach (EnumMemberDeclarationSyntax enumMember in enumDeclaration.Members) {
					Field element = Place(new Field(enumMember.Identifier.Text), enumMember);
					element.IsConst = true;
					element.Visibility = MemberVisibility.Public;
					if (enumMember.EqualsValue != null)
						element.SetExpression(BuildExpression(enumMember.EqualsValue.Value));
					result.AddNode(element);
				}
			return result;
		}
		static bool LooksLikeInterface(string name) {
			int dot = name.LastIndexOf('.');
			string simple = dot < 0 ? name : name.Substring(dot + 1);
			return simple.Length > 1 && simple[0] == 'I' && char.IsUpper(simple[1]);
		}

		/// <summary>A type outside any type has no private: written without a modifier, it is internal.</summary>
		static void SetTopLevelVisibility(AccessSpecifiedElement element, MemberDeclarationSyntax declaration) {
			if (!(declaration.Parent is BaseTypeDeclarationSyntax) && !declaration.Modifiers.Any(m => m.IsKind(SyntaxKind.PrivateKeyword)) && element.Visibility == MemberVisibility.Private)
				element.Visibility = MemberVisibility.Internal;
		}
		void SetModifiers(AccessSpecifiedElement element, SyntaxTokenList modifiers, SyntaxList<AttributeListSyntax> attributes) {
			bool isPublic = false, isProtected = false, isInternal = false, isPrivate = false;
			foreach (SyntaxToken modifier in modifiers) {
				switch (modifier.Kind()) {
					case SyntaxKind.PublicKeyword: isPublic = true; break;
					case SyntaxKind.ProtectedKeyword: isProtected = true; break;
					case SyntaxKind.InternalKeyword: isInternal = true; break;
					case SyntaxKind.PrivateKeyword: isPrivate = true; break;
					case SyntaxKind.StaticKeyword: element.IsStatic = true; break;
					case SyntaxKind.AbstractKeyword: element.IsAbstract = true; break;
					case SyntaxKind.VirtualKeyword: element.IsVirtual = true; break;
					case SyntaxKind.OverrideKeyword: element.IsOverride = true; break;
					case SyntaxKind.SealedKeyword: element.IsSealed = true; break;
					case SyntaxKind.NewKeyword: element.IsNew = true; break;
					case SyntaxKind.ExternKeyword: element.IsExtern = true; break;
					case SyntaxKind.ReadOnlyKeyword: element.IsReadOnly = true; break;
					case SyntaxKind.PartialKeyword: element.IsPartial = true; break;
					case SyntaxKind.ConstKeyword: element.IsConst = true; break;
					case SyntaxKind.VolatileKeyword: element.IsVolatile = true; break;
					case SyntaxKind.AsyncKeyword: element.IsAsynchronous = true; break;
				}
			}
			if (isPublic) element.Visibility = MemberVisibility.Public;
			else if (isProtected && isInternal) element.Visibility = MemberVisibility.ProtectedInternal;
			else if (isProtected) element.Visibility = MemberVisibility.Protected;
			else if (isInternal) element.Visibility = MemberVisibility.Internal;
			else element.Visibility = MemberVisibility.Private;
			foreach (AttributeListSyntax list in attributes)
				foreach (AttributeSyntax attribute in list.Attributes) {
					Attribute result = Place(new Attribute(attribute.Name.ToString()), attribute);
					if (list.Target != null && list.Target.Identifier.Text == "assembly")
						result.TargetType = AttributeTargetType.Assembly;
					if (attribute.ArgumentList != null)
						foreach (AttributeArgumentSyntax argument in attribute.ArgumentList.Arguments)
							result.AddDetailNode(BuildExpression(argument.Expression));
					element.AddAttribute(result);
				}
		}

		void AddParameters(Method method, ParameterListSyntax parameters) {
			foreach (ParameterSyntax parameter in parameters.Parameters)
				method.AddParameter(BuildParameter(parameter));
		}
		Param BuildParameter(ParameterSyntax parameter) {
			Param result = Place(parameter.Modifiers.Any(SyntaxKind.ThisKeyword) ? new ExtensionMethodParam(parameter.Identifier.Text) : new Param(parameter.Identifier.Text), parameter);
			result.SetNameRange(RangeOf(parameter.Identifier));
			result.MemberTypeReference = parameter.Type == null ? null : BuildType(parameter.Type);
			foreach (SyntaxToken modifier in parameter.Modifiers) {
				switch (modifier.Kind()) {
					case SyntaxKind.RefKeyword: result.Direction = ArgumentDirection.Ref; break;
					case SyntaxKind.OutKeyword: result.Direction = ArgumentDirection.Out; break;
					case SyntaxKind.InKeyword: result.Direction = ArgumentDirection.In; break;
					case SyntaxKind.ParamsKeyword: result.Direction = ArgumentDirection.ParamArray; break;
					case SyntaxKind.ThisKeyword: result.IsExtensionParam = true; break;
				}
			}
			if (parameter.Default != null)
				result.SetExpression(BuildExpression(parameter.Default.Value));
			return result;
		}
		void AddAccessors(Member owner, AccessorListSyntax accessors) {
			if (accessors == null) return;
			foreach (AccessorDeclarationSyntax accessor in accessors.Accessors) {
				string keyword = accessor.Keyword.Text;
				Method result = Place(keyword == "get" ? new Get() : keyword == "set" ? new Set() : keyword == "add" ? new EventAdd() : keyword == "remove" ? new EventRemove() : new PropertyAccessor(keyword), accessor);
				// an accessor without a modifier of its own has the visibility of its property or event
				if (accessor.Modifiers.Count > 0)
					SetModifiers(result, accessor.Modifiers, accessor.AttributeLists);
				else
					result.Visibility = owner.Visibility;
				result.IsStatic = owner.IsStatic;
				AddBody(result, accessor.Body, accessor.ExpressionBody);
				owner.AddNode(result);
			}
		}
		void AddBody(LanguageElement owner, BlockSyntax body, ArrowExpressionClauseSyntax expressionBody) {
			if (body != null) {
				foreach (StatementSyntax statement in body.Statements)
					AddStatement(owner, statement);
			} else if (expressionBody != null) {
				Statement result = Place(new Statement(LanguageElementType.ReturnStatement, "return"), expressionBody);
				result.AddDetailNode(BuildExpression(expressionBody.Expression));
				owner.AddNode(result);
			}
		}

		void AddStatement(LanguageElement parent, StatementSyntax statement) {
			LocalDeclarationStatementSyntax local = statement as LocalDeclarationStatementSyntax;
			if (local != null) {
				AddLocals(parent, local.Declaration.Variables.Select(variable => BuildLocal(local.Declaration.Type, variable, local.IsConst)));
				return;
			}
			LanguageElement element = BuildStatement(statement);
			if (element != null)
				parent.AddNode(element);
		}
		/// <summary>Locals declared together, chained to each other.</summary>
		internal static void AddLocals(LanguageElement parent, IEnumerable<Variable> variables) {
			Variable previous = null;
			foreach (Variable current in variables) {
				if (previous != null) {
					previous.SetNextVariable(current);
					current.SetPreviousVariable(previous);
				}
				parent.AddNode(current);
				previous = current;
			}
		}
		Variable BuildLocal(TypeSyntax type, VariableDeclaratorSyntax variable, bool isConst) {
			return Local(variable.Identifier, variable, type.IsVar ? null : BuildType(type), variable.Initializer == null ? null : BuildExpression(variable.Initializer.Value), isConst);
		}
		/// <summary>A local of the type (implicitly typed without one) with its initial value (or none).</summary>
		internal static Variable Local(SyntaxToken identifier, SyntaxNode node, TypeReferenceExpression type, Expression initializer, bool isConst) {
			Variable result = initializer == null ? new Variable(identifier.Text) : type == null ? new ImplicitVariable() { Name = identifier.Text } : new InitializedVariable(identifier.Text);
			Place(result, node);
			result.SetNameRange(RangeOf(identifier));
			result.IsConst = isConst;
			result.IsImplicitlyTyped = type == null;
			// a local is private to its block
			result.Visibility = MemberVisibility.Private;
			result.MemberTypeReference = type;
			if (initializer != null)
				result.SetExpression(initializer);
			return result;
		}
		void AddEmbedded(Statement owner, StatementSyntax body) {
			BlockSyntax block = body as BlockSyntax;
			if (block != null) {
				owner.HasDelimitedBlock = true;
				foreach (StatementSyntax statement in block.Statements)
					AddStatement(owner, statement);
			} else if (body != null)
				AddStatement(owner, body);
		}
		static Expression Tag(Expression expression, string part) {
			expression.Text = part;
			return expression;
		}
		Statement NewStatement(LanguageElementType type, string name, SyntaxNode node) {
			return Place(new Statement(type, name), node);
		}

		/// <summary>The statement of an expression: a call statement of a call, else an expression statement.</summary>
		internal static Statement ExpressionStatement(Expression built, SyntaxNode statement) {
			Statement call = built is MethodCallExpression && !(built is ObjectCreationExpression) ? Place(new MethodCall((MethodCallExpression)built), statement) : Place(new Statement(LanguageElementType.ExpressionStatement, string.Empty), statement);
			if (call.DetailNodeCount == 0)
				call.AddDetailNode(built);
			return call;
		}

		LanguageElement BuildStatement(StatementSyntax statement) {
			switch (statement.Kind()) {
				case SyntaxKind.Block: {
					Statement result = Place(new Block(), statement);
					AddEmbedded(result, statement);
					return result;
				}
				case SyntaxKind.ExpressionStatement: {
					ExpressionSyntax expression = ((ExpressionStatementSyntax)statement).Expression;
					AssignmentExpressionSyntax assignment = expression as AssignmentExpressionSyntax;
					if (assignment != null) {
						Assignment result = Place(new Assignment(BuildExpression(assignment.Left), BuildExpression(assignment.Right)), statement);
						result.AssignmentOperator = AssignmentOperatorOf(assignment.Kind());
						return result;
					}
					return ExpressionStatement(BuildExpression(expression), statement);
				}
				case SyntaxKind.IfStatement: {
					IfStatementSyntax ifStatement = (IfStatementSyntax)statement;
					If result = Place(new If(), statement);
					if (ifStatement.Else != null) result.SetElementType(LanguageElementType.IfElseStatement);
					result.AddDetailNode(BuildExpression(ifStatement.Condition));
					AddEmbedded(result, ifStatement.Statement);
					if (ifStatement.Else != null) {
						Statement elseStatement = Place(new Else(), ifStatement.Else);
						if (ifStatement.Else.Statement is IfStatementSyntax)
							elseStatement.SetElementType(LanguageElementType.IfElseIfStatement);
						AddEmbedded(elseStatement, ifStatement.Else.Statement);
						result.AddNode(elseStatement);
					}
					return result;
				}
				case SyntaxKind.ForStatement: {
					ForStatementSyntax forStatement = (ForStatementSyntax)statement;
					Statement result = Place(new For(), statement);
					if (forStatement.Declaration != null)
						foreach (VariableDeclaratorSyntax variable in forStatement.Declaration.Variables)
							result.AddDetailNode(BuildLocal(forStatement.Declaration.Type, variable, false));
					foreach (ExpressionSyntax initializer in forStatement.Initializers)
						result.AddDetailNode(Tag(BuildExpression(initializer), "init"));
					if (forStatement.Condition != null)
						result.AddDetailNode(Tag(BuildExpression(forStatement.Condition), "condition"));
					foreach (ExpressionSyntax incrementor in forStatement.Incrementors)
						result.AddDetailNode(Tag(BuildExpression(incrementor), "iteration"));
					AddEmbedded(result, forStatement.Statement);
					return result;
				}
				case SyntaxKind.ForEachStatement: {
					ForEachStatementSyntax forEach = (ForEachStatementSyntax)statement;
					Statement result = Place(new ForEach(), statement);
					Variable variable = Place(new Variable(forEach.Identifier.Text), forEach.Identifier.Parent);
					variable.SetRange(RangeOf(forEach.Identifier));
					variable.IsImplicitlyTyped = forEach.Type.IsVar;
					if (!forEach.Type.IsVar)
						variable.MemberTypeReference = BuildType(forEach.Type);
					result.AddDetailNode(variable);
					result.AddDetailNode(BuildExpression(forEach.Expression));
					AddEmbedded(result, forEach.Statement);
					return result;
				}
				case SyntaxKind.WhileStatement: {
					WhileStatementSyntax whileStatement = (WhileStatementSyntax)statement;
					Statement result = Place(new While(), statement);
					result.AddDetailNode(BuildExpression(whileStatement.Condition));
					AddEmbedded(result, whileStatement.Statement);
					return result;
				}
				case SyntaxKind.DoStatement: {
					DoStatementSyntax doStatement = (DoStatementSyntax)statement;
					Statement result = Place(new Do(), statement);
					result.AddDetailNode(BuildExpression(doStatement.Condition));
					AddEmbedded(result, doStatement.Statement);
					return result;
				}
				case SyntaxKind.ReturnStatement: {
					Statement result = Place(new Return(), statement);
					ExpressionSyntax expression = ((ReturnStatementSyntax)statement).Expression;
					if (expression != null)
						result.AddDetailNode(BuildExpression(expression));
					return result;
				}
				case SyntaxKind.ThrowStatement: {
					Statement result = Place(new Throw(), statement);
					ExpressionSyntax expression = ((ThrowStatementSyntax)statement).Expression;
					if (expression != null)
						result.AddDetailNode(BuildExpression(expression));
					return result;
				}
				case SyntaxKind.BreakStatement: return Place(new Break(), statement);
				case SyntaxKind.ContinueStatement: return Place(new Continue(), statement);
				case SyntaxKind.YieldReturnStatement: {
					Statement result = NewStatement(LanguageElementType.Yield, "yield", statement);
					result.AddDetailNode(BuildExpression(((YieldStatementSyntax)statement).Expression));
					return result;
				}
				case SyntaxKind.YieldBreakStatement: return NewStatement(LanguageElementType.YieldBreak, "yield", statement);
				case SyntaxKind.SwitchStatement: {
					SwitchStatementSyntax switchStatement = (SwitchStatementSyntax)statement;
					Statement result = Place(new Switch(), statement);
					result.AddDetailNode(BuildExpression(switchStatement.Expression));
					foreach (SwitchSectionSyntax section in switchStatement.Sections) {
						Statement caseStatement = Place(new Case(), section);
						foreach (SwitchLabelSyntax label in section.Labels) {
							Statement clause = Place(new CaseClause(label.Keyword.Text), label);
							CaseSwitchLabelSyntax caseLabel = label as CaseSwitchLabelSyntax;
							if (caseLabel != null)
								clause.AddDetailNode(BuildExpression(caseLabel.Value));
							caseStatement.AddDetailNode(clause);
						}
						foreach (StatementSyntax child in section.Statements)
							AddStatement(caseStatement, child);
						result.AddNode(caseStatement);
					}
					return result;
				}
				case SyntaxKind.TryStatement: {
					TryStatementSyntax tryStatement = (TryStatementSyntax)statement;
					Statement result = Place(new Try(), statement);
					AddEmbedded(result, tryStatement.Block);
					// catch and finally blocks follow the try as its siblings, as the tree model has them
					foreach (CatchClauseSyntax catchClause in tryStatement.Catches) {
						Statement catchStatement = Place(new Catch(), catchClause);
						if (catchClause.Declaration != null) {
							Variable exception = Place(new Variable(catchClause.Declaration.Identifier.Text), catchClause.Declaration);
							exception.MemberTypeReference = BuildType(catchClause.Declaration.Type);
							catchStatement.AddDetailNode(exception);
						}
						AddEmbedded(catchStatement, catchClause.Block);
						result.AddNode(catchStatement);
					}
					if (tryStatement.Finally != null) {
						Statement finallyStatement = Place(new Finally(), tryStatement.Finally);
						AddEmbedded(finallyStatement, tryStatement.Finally.Block);
						result.AddNode(finallyStatement);
					}
					return result;
				}
				case SyntaxKind.UsingStatement: {
					UsingStatementSyntax usingStatement = (UsingStatementSyntax)statement;
					Statement result = Place(new UsingStatement(), statement);
					if (usingStatement.Declaration != null)
						foreach (VariableDeclaratorSyntax variable in usingStatement.Declaration.Variables)
							result.AddDetailNode(BuildLocal(usingStatement.Declaration.Type, variable, false));
					if (usingStatement.Expression != null)
						result.AddDetailNode(BuildExpression(usingStatement.Expression));
					AddEmbedded(result, usingStatement.Statement);
					return result;
				}
				case SyntaxKind.LockStatement: {
					LockStatementSyntax lockStatement = (LockStatementSyntax)statement;
					Statement result = Place(new Lock(), statement);
					result.AddDetailNode(BuildExpression(lockStatement.Expression));
					AddEmbedded(result, lockStatement.Statement);
					return result;
				}
				case SyntaxKind.CheckedStatement:
				case SyntaxKind.UncheckedStatement:
				case SyntaxKind.UnsafeStatement: {
					Statement result = Place(statement.Kind() == SyntaxKind.CheckedStatement ? new CheckedStatement() :
						statement.Kind() == SyntaxKind.UncheckedStatement ? (Statement)new UncheckedStatement() : new UnsafeStatement(), statement);
					CheckedStatementSyntax checkedStatement = statement as CheckedStatementSyntax;
					AddEmbedded(result, checkedStatement != null ? checkedStatement.Block : ((UnsafeStatementSyntax)statement).Block);
					return result;
				}
				case SyntaxKind.EmptyStatement: return Place(new EmptyStatement(), statement);
			}
			return NewStatement(LanguageElementType.Statement, statement.ToString(), statement);
		}

		static AssignmentOperatorType AssignmentOperatorOf(SyntaxKind kind) {
			switch (kind) {
				case SyntaxKind.AddAssignmentExpression: return AssignmentOperatorType.PlusEquals;
				case SyntaxKind.SubtractAssignmentExpression: return AssignmentOperatorType.MinusEquals;
				case SyntaxKind.MultiplyAssignmentExpression: return AssignmentOperatorType.StarEquals;
				case SyntaxKind.DivideAssignmentExpression: return AssignmentOperatorType.SlashEquals;
				case SyntaxKind.ModuloAssignmentExpression: return AssignmentOperatorType.PercentEquals;
				case SyntaxKind.AndAssignmentExpression: return AssignmentOperatorType.BitwiseAndEquals;
				case SyntaxKind.OrAssignmentExpression: return AssignmentOperatorType.BitwiseOrEquals;
				case SyntaxKind.ExclusiveOrAssignmentExpression: return AssignmentOperatorType.XorEquals;
				case SyntaxKind.LeftShiftAssignmentExpression: return AssignmentOperatorType.ShiftLeftEquals;
				case SyntaxKind.RightShiftAssignmentExpression: return AssignmentOperatorType.ShiftRightEquals;
				case SyntaxKind.CoalesceAssignmentExpression: return AssignmentOperatorType.CoalesceEquals;
			}
			return AssignmentOperatorType.Assign;
		}

		TypeReferenceExpression BuildType(TypeSyntax type) {
			if (type == null) return null;
			TypeReferenceExpression result;
			ArrayTypeSyntax array = type as ArrayTypeSyntax;
			PointerTypeSyntax pointer = type as PointerTypeSyntax;
			NullableTypeSyntax nullable = type as NullableTypeSyntax;
			QualifiedNameSyntax qualified = type as QualifiedNameSyntax;
			GenericNameSyntax generic = type as GenericNameSyntax;
			if (array != null)
				result = new TypeReferenceExpression(BuildType(array.ElementType), array.RankSpecifiers[0].Rank);
			else if (pointer != null)
				result = new TypeReferenceExpression(BuildType(pointer.ElementType), TypeReferenceType.Pointer);
			else if (nullable != null)
				result = new TypeReferenceExpression(BuildType(nullable.ElementType), TypeReferenceType.Nullable);
			else if (qualified != null) {
				result = BuildType(qualified.Right);
				result.Qualifier = BuildType(qualified.Left);
			} else if (generic != null) {
				result = new TypeReferenceExpression(generic.Identifier.Text);
				foreach (TypeSyntax argument in generic.TypeArgumentList.Arguments)
					result.AddTypeArgument(BuildType(argument));
			} else
				result = new TypeReferenceExpression(type.ToString());
			return Place(result, type);
		}

		public Expression BuildExpression(ExpressionSyntax expression) {
			if (expression == null) return null;
			Expression result = BuildExpressionCore(expression);
			if (result.Range.IsEmpty)
				Place(result, expression);
			return result;
		}
		Expression BuildExpressionCore(ExpressionSyntax expression) {
			switch (expression) {
				case LiteralExpressionSyntax literal:
					return Primitive(literal.Token, literal.IsKind(SyntaxKind.NullLiteralExpression));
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
					MethodCallExpression result = Call(BuildExpression(invocation.Expression));
					foreach (ArgumentSyntax argument in invocation.ArgumentList.Arguments)
						result.AddArgument(BuildArgument(argument));
					return result;
				}
				case ObjectCreationExpressionSyntax creation: {
					ObjectCreationExpression result = new ObjectCreationExpression(BuildType(creation.Type));
					result.Name = creation.Type.ToString();
					if (creation.ArgumentList != null)
						foreach (ArgumentSyntax argument in creation.ArgumentList.Arguments)
							result.AddArgument(BuildArgument(argument));
					if (creation.Initializer != null)
						foreach (ExpressionSyntax initializer in creation.Initializer.Expressions)
							result.AddArgument(BuildExpression(initializer));
					return result;
				}
				case ArrayCreationExpressionSyntax arrayCreation: {
					// new T[size] { ... }: the element type, the sizes written, the elements
					List<Expression> sizes = new List<Expression>();
					foreach (ArrayRankSpecifierSyntax rank in arrayCreation.Type.RankSpecifiers.Take(1))
						foreach (ExpressionSyntax size in rank.Sizes)
							if (!(size is OmittedArraySizeExpressionSyntax))
								sizes.Add(BuildExpression(size));
					TypeSyntax elementType = arrayCreation.Type.RankSpecifiers.Count > 1 ? SyntaxFactory.ArrayType(arrayCreation.Type.ElementType, SyntaxFactory.List(arrayCreation.Type.RankSpecifiers.Skip(1))) : arrayCreation.Type.ElementType;
					ArrayCreateExpression result = new ArrayCreateExpression(BuildType(elementType), sizes) { Name = arrayCreation.Type.ElementType.ToString() };
					if (arrayCreation.Initializer != null)
						result.Initializer = BuildInitializer(arrayCreation.Initializer);
					return result;
				}
				case ImplicitArrayCreationExpressionSyntax implicitArray: {
					ArrayCreateExpression result = new ArrayCreateExpression();
					result.Initializer = BuildInitializer(implicitArray.Initializer);
					return result;
				}
				case InitializerExpressionSyntax initializer:
					return BuildInitializer(initializer);
				case ParenthesizedExpressionSyntax parenthesized:
					return new ParenthesizedExpression(BuildExpression(parenthesized.Expression));
				case BinaryExpressionSyntax binary:
					return BuildBinary(binary);
				case AssignmentExpressionSyntax assignment:
					return new AssignmentExpression(BuildExpression(assignment.Left), AssignmentOperatorOf(assignment.Kind()), BuildExpression(assignment.Right));
				case PrefixUnaryExpressionSyntax prefix:
					return Prefix(UnaryOperatorOf(prefix.Kind()), BuildExpression(prefix.Operand), prefix.OperatorToken.Text);
				case PostfixUnaryExpressionSyntax postfix:
					return new UnaryOperatorExpression(LanguageElementType.PostfixUnaryOperatorExpression, UnaryOperatorOf(postfix.Kind()), BuildExpression(postfix.Operand)) { Name = postfix.OperatorToken.Text };
				case ConditionalExpressionSyntax conditional: {
					Expression result = new Expression(LanguageElementType.ConditionalExpression);
					result.AddDetailNode(BuildExpression(conditional.Condition));
					result.AddDetailNode(BuildExpression(conditional.WhenTrue));
					result.AddDetailNode(BuildExpression(conditional.WhenFalse));
					return result;
				}
				case ElementAccessExpressionSyntax elementAccess: {
					Expression result = new IndexerExpression();
					result.AddDetailNode(BuildExpression(elementAccess.Expression));
					foreach (ArgumentSyntax argument in elementAccess.ArgumentList.Arguments)
						result.AddDetailNode(BuildArgument(argument));
					return result;
				}
				case CastExpressionSyntax cast: {
					Expression result = new Expression(LanguageElementType.CastExpression);
					result.AddDetailNode(BuildType(cast.Type));
					result.AddDetailNode(BuildExpression(cast.Expression));
					return result;
				}
				case TypeOfExpressionSyntax typeOf: {
					Expression result = new Expression(LanguageElementType.TypeOfExpression, "typeof");
					result.AddDetailNode(BuildType(typeOf.Type));
					return result;
				}
				case ThisExpressionSyntax _:
					return new ThisReferenceExpression();
				case BaseExpressionSyntax _:
					return new BaseReferenceExpression();
				case AwaitExpressionSyntax awaitExpression: {
					Expression result = new Expression(LanguageElementType.AwaitExpression, "await");
					result.AddDetailNode(BuildExpression(awaitExpression.Expression));
					return result;
				}
				case AnonymousFunctionExpressionSyntax lambda: {
					Expression result = new Expression(LanguageElementType.LambdaExpression);
					SimpleLambdaExpressionSyntax simple = lambda as SimpleLambdaExpressionSyntax;
					ParenthesizedLambdaExpressionSyntax parenthesizedLambda = lambda as ParenthesizedLambdaExpressionSyntax;
					AnonymousMethodExpressionSyntax anonymous = lambda as AnonymousMethodExpressionSyntax;
					IEnumerable<ParameterSyntax> parameters = simple != null ? new[] { simple.Parameter } :
						parenthesizedLambda != null ? parenthesizedLambda.ParameterList.Parameters :
						anonymous != null && anonymous.ParameterList != null ? anonymous.ParameterList.Parameters : Enumerable.Empty<ParameterSyntax>();
					if (anonymous != null) result.SetElementType(LanguageElementType.AnonymousMethodExpression);
					foreach (ParameterSyntax parameter in parameters)
						result.AddDetailNode(BuildParameter(parameter));
					if (lambda.Body is BlockSyntax)
						foreach (StatementSyntax statement in ((BlockSyntax)lambda.Body).Statements)
							AddStatement(result, statement);
					else
						result.AddNode(BuildExpression((ExpressionSyntax)lambda.Body));
					return result;
				}
				case DefaultExpressionSyntax defaultExpression: {
					Expression result = new Expression(LanguageElementType.SimpleExpression, "default");
					result.AddDetailNode(BuildType(defaultExpression.Type));
					return result;
				}
				case TypeSyntax type:
					return BuildType(type);
			}
			return new Expression(LanguageElementType.SimpleExpression, expression.ToString());
		}
		/// <summary>A call of target (its arguments still to add): a reference to the method, qualified as target is.</summary>
		internal static MethodCallExpression Call(Expression target) {
			MethodCallExpression result = new MethodCallExpression();
			MethodReferenceExpression reference = new MethodReferenceExpression(target.Name);
			reference.SetRange(target.Range);
			ReferenceExpressionBase qualified = target as ReferenceExpressionBase;
			if (qualified != null) {
				if (qualified.Qualifier != null)
					reference.Qualifier = (Expression)qualified.Qualifier.Clone();
				foreach (TypeReferenceExpression argument in qualified.TypeArguments)
					reference.AddTypeArgument((TypeReferenceExpression)argument.Clone());
				result.Qualifier = reference;
			} else
				result.Qualifier = target;
			result.Name = target.Name;
			return result;
		}
		Expression BuildArgument(ArgumentSyntax argument) {
			Expression value = BuildExpression(argument.Expression);
			if (argument.RefKindKeyword.IsKind(SyntaxKind.None))
				return value;
			ArgumentDirection direction = argument.RefKindKeyword.IsKind(SyntaxKind.OutKeyword) ? ArgumentDirection.Out : argument.RefKindKeyword.IsKind(SyntaxKind.RefKeyword) ? ArgumentDirection.Ref : ArgumentDirection.In;
			return Place(new ArgumentDirectionExpression(direction, value), argument);
		}
		ArrayInitializerExpression BuildInitializer(InitializerExpressionSyntax initializer) {
			ArrayInitializerExpression result = Place(new ArrayInitializerExpression(), initializer);
			foreach (ExpressionSyntax item in initializer.Expressions)
				result.AddDetailNode(BuildExpression(item));
			return result;
		}
		Expression BuildBinary(BinaryExpressionSyntax binary) {
			Expression left = BuildExpression(binary.Left);
			Expression right = BuildExpression(binary.Right);
			if (binary.IsKind(SyntaxKind.IsExpression) || binary.IsKind(SyntaxKind.AsExpression))
				return TypeTest(left, right, binary.OperatorToken.Text);
			return Binary(left, BinaryOperatorOf(binary.Kind()), right, binary.OperatorToken.Text);
		}
		/// <summary>A type test or conversion (is, as): the value and the type.</summary>
		internal static Expression TypeTest(Expression value, Expression type, string name) {
			return With(new Expression(LanguageElementType.TypeOfExpression, name), value, type);
		}
		/// <summary>A comparison, a logical operation (and, or) or another binary operation.</summary>
		internal static Expression Binary(Expression left, BinaryOperatorType binaryOperator, Expression right, string name) {
			switch (binaryOperator) {
				case BinaryOperatorType.Equality: return new RelationalOperation(left, RelationalOperator.EqualityCheck, right) { BinaryOperator = binaryOperator, Name = name };
				case BinaryOperatorType.Inequality: return new RelationalOperation(left, RelationalOperator.InequalityCheck, right) { BinaryOperator = binaryOperator, Name = name };
				case BinaryOperatorType.LessThan: return new RelationalOperation(left, RelationalOperator.LessThan, right) { BinaryOperator = binaryOperator, Name = name };
				case BinaryOperatorType.LessOrEqual: return new RelationalOperation(left, RelationalOperator.LessOrEqual, right) { BinaryOperator = binaryOperator, Name = name };
				case BinaryOperatorType.Greater: return new RelationalOperation(left, RelationalOperator.GreaterThan, right) { BinaryOperator = binaryOperator, Name = name };
				case BinaryOperatorType.GreaterOrEqual: return new RelationalOperation(left, RelationalOperator.GreaterOrEqual, right) { BinaryOperator = binaryOperator, Name = name };
				case BinaryOperatorType.BooleanAnd:
				case BinaryOperatorType.BooleanOr: return new LogicalOperation(left, binaryOperator, right) { Name = name };
			}
			return new BinaryOperatorExpression(left, binaryOperator, right) { Name = name };
		}
		/// <summary>A prefix operation; a logical not is a logical inversion.</summary>
		internal static Expression Prefix(UnaryOperatorType unaryOperator, Expression operand, string name) {
			if (unaryOperator == UnaryOperatorType.LogicalNot)
				return new LogicalInversion(operand);
			return new UnaryOperatorExpression(LanguageElementType.PrefixUnaryOperatorExpression, unaryOperator, operand) { Name = name };
		}
		static BinaryOperatorType BinaryOperatorOf(SyntaxKind kind) {
			switch (kind) {
				case SyntaxKind.EqualsExpression: return BinaryOperatorType.Equality;
				case SyntaxKind.NotEqualsExpression: return BinaryOperatorType.Inequality;
				case SyntaxKind.LessThanExpression: return BinaryOperatorType.LessThan;
				case SyntaxKind.LessThanOrEqualExpression: return BinaryOperatorType.LessOrEqual;
				case SyntaxKind.GreaterThanExpression: return BinaryOperatorType.Greater;
				case SyntaxKind.GreaterThanOrEqualExpression: return BinaryOperatorType.GreaterOrEqual;
				case SyntaxKind.LogicalAndExpression: return BinaryOperatorType.BooleanAnd;
				case SyntaxKind.LogicalOrExpression: return BinaryOperatorType.BooleanOr;
				case SyntaxKind.AddExpression: return BinaryOperatorType.Add;
				case SyntaxKind.SubtractExpression: return BinaryOperatorType.Subtract;
				case SyntaxKind.MultiplyExpression: return BinaryOperatorType.Multiply;
				case SyntaxKind.DivideExpression: return BinaryOperatorType.Divide;
				case SyntaxKind.ModuloExpression: return BinaryOperatorType.Modulus;
				case SyntaxKind.LeftShiftExpression: return BinaryOperatorType.ShiftLeft;
				case SyntaxKind.RightShiftExpression: return BinaryOperatorType.ShiftRight;
				case SyntaxKind.BitwiseAndExpression: return BinaryOperatorType.BitwiseAnd;
				case SyntaxKind.BitwiseOrExpression: return BinaryOperatorType.BitwiseOr;
				case SyntaxKind.ExclusiveOrExpression: return BinaryOperatorType.ExclusiveOr;
				case SyntaxKind.CoalesceExpression: return BinaryOperatorType.Coalescing;
			}
			return BinaryOperatorType.None;
		}
		static UnaryOperatorType UnaryOperatorOf(SyntaxKind kind) {
			switch (kind) {
				case SyntaxKind.UnaryPlusExpression: return UnaryOperatorType.UnaryPlus;
				case SyntaxKind.UnaryMinusExpression: return UnaryOperatorType.UnaryNegation;
				case SyntaxKind.PreIncrementExpression:
				case SyntaxKind.PostIncrementExpression: return UnaryOperatorType.Increment;
				case SyntaxKind.PreDecrementExpression:
				case SyntaxKind.PostDecrementExpression: return UnaryOperatorType.Decrement;
				case SyntaxKind.LogicalNotExpression: return UnaryOperatorType.LogicalNot;
				case SyntaxKind.BitwiseNotExpression: return UnaryOperatorType.BitwiseNot;
				case SyntaxKind.PointerIndirectionExpression: return UnaryOperatorType.Dereference;
				case SyntaxKind.AddressOfExpression: return UnaryOperatorType.AddressOf;
			}
			return UnaryOperatorType.None;
		}
		/// <summary>A literal: its text, value and type.</summary>
		internal static PrimitiveExpression Primitive(SyntaxToken token, bool isNull) {
			PrimitiveExpression result = new PrimitiveExpression(token.Text);
			result.PrimitiveValue = token.Value;
			result.PrimitiveType = PrimitiveTypeOf(token.Value, isNull);
			result.IsVerbatimString = token.Text.StartsWith("@");
			return result;
		}
		static PrimitiveType PrimitiveTypeOf(object value, bool isNull) {
			if (isNull) return PrimitiveType.Null;
			if (value is bool) return PrimitiveType.Bool;
			if (value is string) return PrimitiveType.String;
			if (value is char) return PrimitiveType.Char;
			if (value is int) return PrimitiveType.Int;
			if (value is uint) return PrimitiveType.Uint;
			if (value is long) return PrimitiveType.Long;
			if (value is ulong) return PrimitiveType.Ulong;
			if (value is float) return PrimitiveType.Float;
			if (value is double) return PrimitiveType.Double;
			if (value is decimal) return PrimitiveType.Decimal;
			if (value is DateTime) return PrimitiveType.DateTime;
			return PrimitiveType.Undefined;
		}
	}
}
