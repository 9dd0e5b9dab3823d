// Stand-in for the add-in's JavaScript parser: Esprima parses the script and this maps its syntax onto the element tree.
using System;
using System.Collections.Generic;
using Esprima;
using Esprima.Ast;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>A script: a JavaScript file's code or a page's script block.</summary>
	[Serializable]
	public class HtmlScriptDefinition : HtmlElement, IHtmlScriptDefinition {
		public HtmlScriptDefinition() : base(LanguageElementType.HtmlTag, "script") { }
		public SourceRange CodeRange { get; set; }
	}
	[Serializable]
	public class AnonymousMethodExpression : Expression, IAnonymousMethodExpression, IHasParameters {
		public AnonymousMethodExpression() : base(LanguageElementType.AnonymousMethodExpression) { }
		public LanguageElementCollection Parameters {
			get {
				LanguageElementCollection result = new LanguageElementCollection();
				foreach (object detail in DetailNodes)
					if (detail is Param)
						result.Add((Param)detail);
				return result;
			}
		}
		IParameterElementCollection IWithParameters.Parameters { get { return Parameters; } }
		public void AddParameter(Param parameter) {
			if (parameter != null) AddDetailNode(parameter);
		}
		void IWithParametersModifier.AddParameter(IParameterElement parameter) { AddParameter(parameter as Param); }
		void IWithParametersModifier.RemoveParameter(IParameterElement parameter) { RemoveDetailNode(parameter as Param); }
		/// <summary>
		/// The index argument is ignored in this stub: the parameter is appended as a detail node
		/// after any existing ones, whereas the add-in's element inserts it at that position.
		/// </summary>
		void IWithParametersModifier.InsertParameter(int index, IParameterElement parameter) { AddParameter(parameter as Param); }
	}
	[Serializable]
	public class LambdaExpression : AnonymousMethodExpression, ILambdaExpression {
		public LambdaExpression() { SetElementType(LanguageElementType.LambdaExpression); }
	}
	/// <summary>{ name: value, ... }</summary>
	[Serializable]
	public class ObjectInitializerExpression : Expression, IObjectInitializerExpression {
		public ObjectInitializerExpression() : base(LanguageElementType.NewExpression, string.Empty) { }
		public void AddInitializer(Expression initializer) { AddDetailNode(initializer); }
		public void AddInitializers(System.Collections.IEnumerable initializers) {
			if (initializers != null)
				foreach (Expression initializer in initializers)
					AddInitializer(initializer);
		}
	}
	/// <summary>name: value inside an object initializer.</summary>
	[Serializable]
	public class MemberInitializerExpression : Expression, IMemberInitializerExpression {
		public MemberInitializerExpression() : base(LanguageElementType.Initializer, string.Empty) { }
		public MemberInitializerExpression(string name) : base(LanguageElementType.Initializer, name) { }
		/// <summary>name = value (the value a detail node).</summary>
		public MemberInitializerExpression(string name, Expression value) : this(name) { if (value != null) AddDetailNode(value); }
	}

	public class JavaScriptTreeBuilder {
		/// <summary>Raised for every script built, so the script scope model can index it.</summary>
		public static event Action<SourceFile, HtmlScriptDefinition> ScriptParsed;

		readonly SourceFile _File;
		readonly string _Code;
		public JavaScriptTreeBuilder(SourceFile file, string code) {
			_File = file;
			_Code = code ?? string.Empty;
		}
		static SourceRange RangeOf(Node node) {
			return new SourceRange(node.Location.Start.Line, node.Location.Start.Column + 1, node.Location.End.Line, node.Location.End.Column + 1);
		}
		static T Place<T>(T element, Node node) where T : LanguageElement {
			element.SetRange(RangeOf(node));
			return element;
		}

		public void Build() {
			Script script = new JavaScriptParser(new ParserOptions { Tolerant = true }).ParseScript(_Code);
			HtmlScriptDefinition definition = Place(new HtmlScriptDefinition(), script);
			definition.CodeRange = definition.Range;
			foreach (Esprima.Ast.Statement statement in script.Body)
				AddStatement(definition, statement);
			_File.AddNode(definition);
			Action<SourceFile, HtmlScriptDefinition> parsed = ScriptParsed;
			if (parsed != null)
				parsed(_File, definition);
		}

		void AddStatement(LanguageElement parent, Node statement) {
			switch (statement) {
				case VariableDeclaration declaration:
					foreach (VariableDeclarator declarator in declaration.Declarations) {
						Identifier id = declarator.Id as Identifier;
						if (id == null) continue;
						Variable variable = declarator.Init == null ? new Variable(id.Name) : (Variable)new InitializedVariable(id.Name);
						Place(variable, declarator);
						variable.SetNameRange(RangeOf(id));
						if (declarator.Init != null)
							variable.SetExpression(BuildExpression(declarator.Init));
						parent.AddNode(variable);
					}
					return;
				case FunctionDeclaration function: {
					Method method = Place(new Method(function.Id == null ? string.Empty : function.Id.Name), function);
					if (function.Id != null) method.SetNameRange(RangeOf(function.Id));
					foreach (Node parameter in function.Params)
						if (parameter is Identifier)
							method.AddParameter(Place(new Param(((Identifier)parameter).Name), parameter));
					AddBody(method, function.Body);
					parent.AddNode(method);
					return;
				}
				case BlockStatement block: {
					Block result = Place(new Block(), block);
					foreach (Esprima.Ast.Statement child in block.Body)
						AddStatement(result, child);
					parent.AddNode(result);
					return;
				}
				case ExpressionStatement expressionStatement: {
					Esprima.Ast.AssignmentExpression assignment = expressionStatement.Expression as Esprima.Ast.AssignmentExpression;
					if (assignment != null && assignment.Operator == AssignmentOperator.Assign) {
						parent.AddNode(Place(new Assignment(BuildExpression(assignment.Left), BuildExpression(assignment.Right)), expressionStatement));
						return;
					}
					Expression built = BuildExpression(expressionStatement.Expression);
					Statement result = built is MethodCallExpression ? (Statement)new MethodCall((MethodCallExpression)built) : new Statement(LanguageElementType.ExpressionStatement);
					if (result.DetailNodeCount == 0) result.AddDetailNode(built);
					parent.AddNode(Place(result, expressionStatement));
					return;
				}
				case ReturnStatement returnStatement: {
					Return result = Place(new Return(), returnStatement);
					if (returnStatement.Argument != null)
						result.AddDetailNode(BuildExpression(returnStatement.Argument));
					parent.AddNode(result);
					return;
				}
				case IfStatement ifStatement: {
					If result = Place(new If(), ifStatement);
					result.AddDetailNode(BuildExpression(ifStatement.Test));
					AddStatement(result, ifStatement.Consequent);
					if (ifStatement.Alternate != null) {
						Else elseStatement = Place(new Else(), ifStatement.Alternate);
						AddStatement(elseStatement, ifStatement.Alternate);
						result.AddNode(elseStatement);
					}
					parent.AddNode(result);
					return;
				}
			}
			// other statements keep their kind's name and their parts
			DevExpress.SolriNex.StructuralParser.Statement generic = Place(new DevExpress.SolriNex.StructuralParser.Statement(LanguageElementType.Statement, statement.Type.ToString()), statement);
			foreach (Node child in statement.ChildNodes) {
				if (child is Esprima.Ast.Expression)
					generic.AddDetailNode(BuildExpression(child));
				else
					AddStatement(generic, child);
			}
			parent.AddNode(generic);
		}
		void AddBody(LanguageElement owner, Node body) {
			BlockStatement block = body as BlockStatement;
			if (block != null)
				foreach (Esprima.Ast.Statement statement in block.Body)
					AddStatement(owner, statement);
			else if (body != null) {
				Return result = Place(new Return(), body);
				result.AddDetailNode(BuildExpression(body));
				owner.AddNode(result);
			}
		}

		DevExpress.SolriNex.StructuralParser.Expression BuildExpression(Node expression) {
			DevExpress.SolriNex.StructuralParser.Expression result = BuildExpressionCore(expression);
			if (result.Range.IsEmpty)
				Place(result, expression);
			return result;
		}
		DevExpress.SolriNex.StructuralParser.Expression BuildExpressionCore(Node expression) {
			switch (expression) {
				case Identifier identifier:
					return new ElementReferenceExpression(identifier.Name);
				case ThisExpression _:
					return new ThisReferenceExpression();
				case Literal literal:
					return new PrimitiveExpression(literal.Raw) { PrimitiveValue = literal.Value, PrimitiveType = literal.Value is string ? PrimitiveType.String : literal.Value is bool ? PrimitiveType.Bool : literal.Value == null ? PrimitiveType.Null : PrimitiveType.Double };
				case MemberExpression member: {
					Identifier property = member.Property as Identifier;
					if (member.Computed || property == null) {
						IndexerExpression indexer = new IndexerExpression();
						indexer.AddDetailNode(BuildExpression(member.Object));
						indexer.AddDetailNode(BuildExpression(member.Property));
						return indexer;
					}
					QualifiedElementReference result = new QualifiedElementReference(BuildExpression(member.Object), property.Name);
					result.SetNameRange(RangeOf(property));
					return result;
				}
				case CallExpression call: {
					MethodCallExpression result = new MethodCallExpression();
					DevExpress.SolriNex.StructuralParser.Expression callee = BuildExpression(call.Callee);
					result.Qualifier = callee;
					result.Name = callee.Name;
					foreach (Node argument in call.Arguments)
						result.AddArgument(BuildExpression(argument));
					return result;
				}
				case NewExpression creation: {
					ObjectCreationExpression result = new ObjectCreationExpression();
					result.Qualifier = BuildExpression(creation.Callee);
					foreach (Node argument in creation.Arguments)
						result.AddArgument(BuildExpression(argument));
					return result;
				}
				case FunctionExpression function: {
					AnonymousMethodExpression result = new AnonymousMethodExpression();
					if (function.Id != null) result.Name = function.Id.Name;
					foreach (Node parameter in function.Params)
						if (parameter is Identifier)
							result.AddDetailNode(Place(new Param(((Identifier)parameter).Name), parameter));
					AddBody(result, function.Body);
					return result;
				}
				case ArrowFunctionExpression arrow: {
					LambdaExpression result = new LambdaExpression();
					foreach (Node parameter in arrow.Params)
						if (parameter is Identifier)
							result.AddDetailNode(Place(new Param(((Identifier)parameter).Name), parameter));
					AddBody(result, arrow.Body);
					return result;
				}
				case ObjectExpression obj: {
					ObjectInitializerExpression result = new ObjectInitializerExpression();
					foreach (Node node in obj.Properties) {
						Esprima.Ast.Property property = node as Esprima.Ast.Property;
						if (property == null) continue;
						string name = property.Key is Identifier ? ((Identifier)property.Key).Name : property.Key is Literal ? Convert.ToString(((Literal)property.Key).Value) : string.Empty;
						MemberInitializerExpression initializer = Place(new MemberInitializerExpression(name), property);
						initializer.SetNameRange(RangeOf(property.Key));
						initializer.AddDetailNode(BuildExpression(property.Value));
						result.AddDetailNode(initializer);
					}
					return result;
				}
				case Esprima.Ast.AssignmentExpression assignment:
					return new DevExpress.SolriNex.StructuralParser.AssignmentExpression(BuildExpression(assignment.Left), AssignmentOperatorType.Assign, BuildExpression(assignment.Right));
				case BinaryExpression binary:
					return new BinaryOperatorExpression(BuildExpression(binary.Left), BinaryOperatorType.None, BuildExpression(binary.Right)) { Name = binary.Operator.ToString() };
			}
			DevExpress.SolriNex.StructuralParser.Expression generic = new DevExpress.SolriNex.StructuralParser.Expression(LanguageElementType.SimpleExpression, expression.Type.ToString());
			foreach (Node child in expression.ChildNodes)
				if (child != null)
					generic.AddDetailNode(BuildExpression(child));
			return generic;
		}
	}
}
