// Stand-in for the add-in's code generator: writes the element tree back out as C# (or Visual Basic declarations).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Text;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// Turns a parsed element tree back into source text: Generate clears the shared buffer and
	/// indent, then either renders an expression directly or walks the tree through Write, which
	/// switches on the element's class for declarations and passes statements to WriteStatement,
	/// while Expr renders expressions recursively. Line writes each output line at the current
	/// indent, and Block and Embedded raise the indent around an element's child nodes and lower it
	/// again afterwards. Expr adds parentheses only where Precedence ranks an operand below what
	/// its position needs, using the table of binary operator levels. A lambda whose body holds
	/// statements is rendered by a separate CodeGen, because Generate empties the buffer it writes
	/// to. The Basic flag changes only a few spellings (Object for a missing type, Name As Type
	/// parameters, Nothing, Me, MyBase), and everything else is written in C# syntax.
	/// </summary>
	public class CodeGen {
		readonly bool _Basic;
		readonly StringBuilder _Code = new StringBuilder();
		int _Indent;

		public CodeGen() : this(false) { }
		public CodeGen(bool basic) { _Basic = basic; }

		public string Generate(LanguageElement element) {
			_Code.Length = 0;
			_Indent = 0;
			if (element is Expression)
				_Code.Append(Expr(element as Expression));
			else
				Write(element);
			return _Code.ToString();
		}

		void Line(string text) {
			_Code.Append('\t', _Indent).Append(text).Append(Environment.NewLine);
		}
		void Block(LanguageElement owner) {
			Line("{");
			_Indent++;
			foreach (LanguageElement node in owner.Nodes)
				Write(node);
			_Indent--;
			Line("}");
		}
		static string Visibility(AccessSpecifiedElement element) {
			switch (element.Visibility) {
				case MemberVisibility.Public: return "public ";
				case MemberVisibility.Protected: return "protected ";
				case MemberVisibility.Internal: return "internal ";
				case MemberVisibility.ProtectedInternal: return "protected internal ";
				case MemberVisibility.Private: return "private ";
			}
			return string.Empty;
		}
		static string Modifiers(AccessSpecifiedElement element) {
			StringBuilder result = new StringBuilder(Visibility(element));
			if (element.IsStatic) result.Append("static ");
			if (element.IsConst) result.Append("const ");
			if (element.IsAbstract && !(element.Parent is Interface)) result.Append("abstract ");
			if (element.IsVirtual) result.Append("virtual ");
			if (element.IsOverride) result.Append("override ");
			if (element.IsSealed) result.Append("sealed ");
			if (element.IsReadOnly) result.Append("readonly ");
			if (element.IsAsynchronous) result.Append("async ");
			if (element.IsPartial) result.Append("partial ");
			return result.ToString();
		}
		string TypeName(TypeReferenceExpression type) {
			return type == null ? (_Basic ? "Object" : "void") : type.FullName;
		}
		string Parameters(IEnumerable parameters) {
			List<string> result = new List<string>();
			foreach (Param parameter in parameters) {
				string prefix = parameter.IsExtensionParam ? "this " : string.Empty;
				switch (parameter.Direction) {
					case ArgumentDirection.Ref: prefix += "ref "; break;
					case ArgumentDirection.Out: prefix += "out "; break;
					case ArgumentDirection.ParamArray: prefix += "params "; break;
				}
				string text = _Basic ? parameter.Name + " As " + TypeName(parameter.MemberTypeReference) :
					prefix + (parameter.MemberTypeReference == null ? string.Empty : TypeName(parameter.MemberTypeReference) + " ") + parameter.Name;
				if (parameter.Expression != null)
					text += " = " + Expr(parameter.Expression);
				result.Add(text);
			}
			return string.Join(", ", result);
		}
		static string TypeParameters(List<TypeParameter> typeParameters) {
			if (typeParameters.Count == 0) return string.Empty;
			List<string> names = new List<string>();
			foreach (TypeParameter typeParameter in typeParameters)
				names.Add(typeParameter.Name);
			return "<" + string.Join(", ", names) + ">";
		}

		void Write(LanguageElement element) {
			if (element == null) return;
			switch (element) {
				case SourceFile file:
					foreach (LanguageElement node in file.Nodes)
						Write(node);
					return;
				case Namespace ns:
					Line("namespace " + ns.Name);
					Block(ns);
					return;
				case TypeParameter _:
					return;
				case NamespaceReference reference:
					Line("using " + (reference.IsAlias ? reference.Alias + " = " + ((AliasDeclaration)reference).Expression : reference.Name) + ";");
					return;
				case DelegateDefinition del:
					Line(Modifiers(del) + "delegate " + TypeName(del.MemberTypeReference) + " " + del.Name + "(" + Parameters(del.Parameters) + ");");
					return;
				case TypeDeclaration type: {
					string keyword = type is Struct ? "struct" : type is Interface ? "interface" : type is Enumeration ? "enum" : "class";
					List<string> ancestors = new List<string>();
					if (type.PrimaryAncestorType != null) ancestors.Add(type.PrimaryAncestorType.FullName);
					foreach (TypeReferenceExpression ancestor in type.SecondaryAncestorTypes) ancestors.Add(ancestor.FullName);
					Line(Modifiers(type) + keyword + " " + type.Name + TypeParameters(type.TypeParameters) + (ancestors.Count > 0 ? " : " + string.Join(", ", ancestors) : string.Empty));
					if (type is Enumeration) {
						Line("{");
						_Indent++;
						foreach (LanguageElement node in type.Nodes)
							Line(node.Name + (((BaseVariable)node).Expression != null ? " = " + Expr(((BaseVariable)node).Expression) : string.Empty) + ",");
						_Indent--;
						Line("}");
					} else
						Block(type);
					return;
				}
				case Method method: {
					if (method.Parent is Property || method.Parent is Event) {
						// an accessor read from an assembly is named as its method (get_Level): its keyword is its kind
						string accessor = method is Get ? "get" : method is Set ? "set" : method is EventAdd ? "add" : method is EventRemove ? "remove" : method.Name;
						if (method.NodeCount == 0 && ((Member)method.Parent).IsAbstract)
							Line(accessor + ";");
						else {
							Line(accessor);
							Block(method);
						}
						return;
					}
					string returnType = method.IsConstructor || method.IsDestructor ? string.Empty : TypeName(method.MemberTypeReference) + " ";
					string header = Modifiers(method) + returnType + method.Name + TypeParameters(method.TypeParameters) + "(" + Parameters(method.Parameters) + ")";
					MethodCallExpression initializer = null;
					foreach (object detail in method.DetailNodes)
						if (detail is MethodCallExpression)
							initializer = (MethodCallExpression)detail;
					if (initializer != null && initializer.ElementType == LanguageElementType.ConstructorInitializer)
						header += " : " + (initializer.Name == "this" ? "this" : "base") + "(" + Arguments(initializer.Arguments) + ")";
					if (method.IsAbstract || method.IsExtern || method.Parent is Interface)
						Line(header + ";");
					else {
						Line(header);
						Block(method);
					}
					return;
				}
				case Property property: {
					string name = property.IsIndexed ? "this[" + Parameters(property.Parameters) + "]" : property.Name;
					Line(Modifiers(property) + TypeName(property.MemberTypeReference) + " " + name);
					if (property.IsAutoImplemented) {
						List<string> accessors = new List<string>();
						foreach (LanguageElement node in property.Nodes) accessors.Add(node.Name + ";");
						Line("{ " + string.Join(" ", accessors) + " }");
					} else
						Block(property);
					return;
				}
				case Event evt:
					if (evt.NodeCount == 0)
						Line(Modifiers(evt) + "event " + TypeName(evt.MemberTypeReference) + " " + evt.Name + ";");
					else {
						Line(Modifiers(evt) + "event " + TypeName(evt.MemberTypeReference) + " " + evt.Name);
						Block(evt);
					}
					return;
				case BaseVariable variable: {
					string type = variable.IsImplicitlyTyped || variable.MemberTypeReference == null ? "var" : TypeName(variable.MemberTypeReference);
					string modifiers = variable.Parent is TypeDeclaration ? Modifiers(variable) : (variable.IsConst ? "const " : string.Empty);
					if (variable.ElementType == LanguageElementType.Event)
						modifiers += "event ";
					Line(modifiers + type + " " + variable.Name + (variable.Expression != null ? " = " + Expr(variable.Expression) : string.Empty) + ";");
					return;
				}
				case SnippetCodeElement snippet:
					_Code.Append(snippet.Code);
					return;
				case Assignment assignment:
					Line(Expr(assignment.LeftSide) + " " + AssignmentOperator(assignment.AssignmentOperator) + " " + Expr(assignment.RightSide) + ";");
					return;
				case Statement statement:
					WriteStatement(statement);
					return;
				case Expression expression:
					Line(Expr(expression) + ";");
					return;
			}
			foreach (LanguageElement node in element.Nodes)
				Write(node);
		}

		Expression Detail(LanguageElement element, int index) {
			return index < element.DetailNodeCount ? element.DetailNodes[index] as Expression : null;
		}
		void Embedded(Statement statement) {
			Line("{");
			_Indent++;
			// an if's else and a try's catch and finally written inside it follow its block (the decompiler puts them after it, as siblings)
			foreach (LanguageElement node in statement.Nodes)
				if (!(statement.ElementType == LanguageElementType.IfStatement && (node.ElementType == LanguageElementType.ElseStatement || node.ElementType == LanguageElementType.IfElseIfStatement) ||
					statement.ElementType == LanguageElementType.TryStatement && (node.ElementType == LanguageElementType.CatchStatement || node.Name == "finally")))
					Write(node);
			_Indent--;
			Line("}");
		}
		void WriteStatement(Statement statement) {
			MethodCall call = statement as MethodCall;
			if (call != null) {
				Line(Expr(call.Qualifier) + "(" + Arguments(call.Arguments) + ");");
				return;
			}
			switch (statement.ElementType) {
				case LanguageElementType.IfStatement:
				case LanguageElementType.IfElseStatement:
					Line("if (" + Expr(Detail(statement, 0)) + ")");
					Embedded(statement);
					foreach (LanguageElement node in statement.Nodes)
						if (node.ElementType == LanguageElementType.ElseStatement || node.ElementType == LanguageElementType.IfElseIfStatement) {
							Line("else");
							Embedded((Statement)node);
						}
					return;
				case LanguageElementType.While:
					Line("while (" + Expr(Detail(statement, 0)) + ")");
					Embedded(statement);
					return;
				case LanguageElementType.DoStatement:
					Line("do");
					Embedded(statement);
					Line("while (" + Expr(Detail(statement, 0)) + ");");
					return;
				case LanguageElementType.ForEachStatement: {
					ForEach loop = (ForEach)statement;
					Variable variable = loop.LoopVariable as Variable;
					// a loop over a local declared before it names the local
					string type = variable == null ? string.Empty : variable.IsImplicitlyTyped || variable.MemberTypeReference == null ? "var " : TypeName(variable.MemberTypeReference) + " ";
					Line("foreach (" + type + (variable != null ? variable.Name : Expr(Detail(statement, 0))) + " in " + Expr(loop.Expression) + ")");
					Embedded(statement);
					return;
				}
				case LanguageElementType.ForStatement: {
					List<string> parts = new List<string>();
					List<string> conditions = new List<string>(), iterations = new List<string>();
					foreach (LanguageElement detail in statement.DetailNodes) {
						Variable variable = detail as Variable;
						if (variable != null)
							parts.Add((variable.IsImplicitlyTyped || variable.MemberTypeReference == null ? "var" : TypeName(variable.MemberTypeReference)) + " " + variable.Name +
								(variable.Expression != null ? " = " + Expr(variable.Expression) : string.Empty));
						else if (detail.Text == "condition")
							conditions.Add(Expr(detail as Expression));
						else if (detail.Text == "iteration")
							iterations.Add(Expr(detail as Expression));
						else
							parts.Add(Expr(detail as Expression));
					}
					Line("for (" + string.Join(", ", parts) + "; " + string.Join(string.Empty, conditions) + "; " + string.Join(", ", iterations) + ")");
					Embedded(statement);
					return;
				}
				case LanguageElementType.ReturnStatement:
					Line(statement.DetailNodeCount > 0 ? "return " + Expr(Detail(statement, 0)) + ";" : "return;");
					return;
				case LanguageElementType.ThrowStatement:
					Line(statement.DetailNodeCount > 0 ? "throw " + Expr(Detail(statement, 0)) + ";" : "throw;");
					return;
				case LanguageElementType.Break: Line("break;"); return;
				case LanguageElementType.Continue: Line("continue;"); return;
				case LanguageElementType.Yield: Line("yield return " + Expr(Detail(statement, 0)) + ";"); return;
				case LanguageElementType.YieldBreak: Line("yield break;"); return;
				case LanguageElementType.ExpressionStatement: Line(Expr(Detail(statement, 0)) + ";"); return;
				case LanguageElementType.Lock:
					Line("lock (" + Expr(Detail(statement, 0)) + ")");
					Embedded(statement);
					return;
				case LanguageElementType.Using: {
					Variable variable = statement.DetailNodeCount > 0 ? statement.DetailNodes[0] as Variable : null;
					Line("using (" + (variable != null ? "var " + variable.Name + " = " + Expr(variable.Expression) : Expr(Detail(statement, 0))) + ")");
					Embedded(statement);
					return;
				}
				case LanguageElementType.Switch:
					Line("switch (" + Expr(Detail(statement, 0)) + ")");
					Line("{");
					foreach (Statement section in statement.Nodes) {
						Case decompiled = section as Case;
						if (decompiled != null && !(section.FirstDetail is CaseClause))
							// a section made with its value (case value:) or as default:
							Line(decompiled.IsDefault || decompiled.Expression == null ? "default:" : "case " + Expr(decompiled.Expression) + ":");
						foreach (LanguageElement clause in section.DetailNodes)
							if (clause is CaseClause)
								Line(clause.DetailNodeCount > 0 ? "case " + Expr(Detail(clause, 0)) + ":" : "default:");
						_Indent++;
						foreach (LanguageElement node in section.Nodes)
							Write(node);
						_Indent--;
					}
					Line("}");
					return;
				case LanguageElementType.TryStatement:
					Line("try");
					Embedded(statement);
					foreach (LanguageElement node in statement.Nodes) {
						if (node.ElementType == LanguageElementType.CatchStatement) {
							BaseVariable exception = ((Catch)node).ExceptionVariable;
							Line(exception == null ? "catch" : "catch (" + TypeName(exception.MemberTypeReference) + (string.IsNullOrEmpty(exception.Name) ? string.Empty : " " + exception.Name) + ")");
							Embedded((Statement)node);
						} else if (node.Name == "finally") {
							Line("finally");
							Embedded((Statement)node);
						}
					}
					return;
				// the statements the decompiler puts after an if or a try, and its jumps
				case LanguageElementType.ElseStatement:
					Line("else");
					Embedded(statement);
					return;
				case LanguageElementType.CatchStatement: {
					Catch handler = (Catch)statement;
					BaseVariable exception = handler.ExceptionVariable;
					Line(exception != null ? "catch (" + TypeName(exception.MemberTypeReference) + (string.IsNullOrEmpty(exception.Name) ? string.Empty : " " + exception.Name) + ")" :
						handler.Exception != null ? "catch (" + Expr(handler.Exception) + ")" : "catch");
					Embedded(statement);
					return;
				}
				case LanguageElementType.Finally:
					Line("finally");
					Embedded(statement);
					return;
				case LanguageElementType.Label:
					Line(statement.Name + ":");
					return;
				case LanguageElementType.Goto:
					Line("goto " + ((Goto)statement).Label + ";");
					return;
				case LanguageElementType.Fixed: {
					List<string> pinned = new List<string>();
					foreach (LanguageElement detail in statement.DetailNodes) {
						BaseVariable variable = detail as BaseVariable;
						if (variable != null)
							pinned.Add((pinned.Count == 0 ? TypeName(variable.MemberTypeReference) + " " : string.Empty) + variable.Name + (variable.Expression != null ? " = " + Expr(variable.Expression) : string.Empty));
					}
					Line("fixed (" + string.Join(", ", pinned) + ")");
					Embedded(statement);
					return;
				}
				case LanguageElementType.Block:
				case LanguageElementType.CheckedStatement:
				case LanguageElementType.UncheckedStatement:
				case LanguageElementType.UnsafeStatement:
					if (statement.ElementType != LanguageElementType.Block)
						Line(statement.ElementType == LanguageElementType.CheckedStatement ? "checked" : statement.ElementType == LanguageElementType.UncheckedStatement ? "unchecked" : "unsafe");
					Embedded(statement);
					return;
			}
			// a statement of an expression (x++;, a call)
			if (statement.NodeCount == 0 && statement.DetailNodeCount == 1 && Detail(statement, 0) != null) {
				Line(Expr(Detail(statement, 0)) + ";");
				return;
			}
			Line(statement.Name);
		}

		static string AssignmentOperator(AssignmentOperatorType type) {
			switch (type) {
				case AssignmentOperatorType.PlusEquals: return "+=";
				case AssignmentOperatorType.MinusEquals: return "-=";
				case AssignmentOperatorType.StarEquals: return "*=";
				case AssignmentOperatorType.SlashEquals: return "/=";
				case AssignmentOperatorType.PercentEquals: return "%=";
				case AssignmentOperatorType.BitwiseAndEquals: return "&=";
				case AssignmentOperatorType.BitwiseOrEquals: return "|=";
				case AssignmentOperatorType.XorEquals: return "^=";
				case AssignmentOperatorType.ShiftLeftEquals: return "<<=";
				case AssignmentOperatorType.ShiftRightEquals: return ">>=";
				case AssignmentOperatorType.CoalesceEquals: return "??=";
			}
			return "=";
		}
		static string BinaryOperator(BinaryOperatorExpression binary) {
			RelationalOperation relational = binary as RelationalOperation;
			if (relational != null) {
				switch (relational.RelationalOperator) {
					case RelationalOperator.EqualityCheck: case RelationalOperator.IdentityEquality: return "==";
					case RelationalOperator.InequalityCheck: case RelationalOperator.IdentityInequality: return "!=";
					case RelationalOperator.LessThan: return "<";
					case RelationalOperator.LessOrEqual: return "<=";
					case RelationalOperator.GreaterThan: return ">";
					case RelationalOperator.GreaterOrEqual: return ">=";
				}
			}
			switch (binary.BinaryOperator) {
				case BinaryOperatorType.Add: case BinaryOperatorType.Concatenation: return "+";
				case BinaryOperatorType.Subtract: return "-";
				case BinaryOperatorType.Multiply: return "*";
				case BinaryOperatorType.Divide: case BinaryOperatorType.IntegerDivision: return "/";
				case BinaryOperatorType.Modulus: return "%";
				case BinaryOperatorType.ShiftLeft: return "<<";
				case BinaryOperatorType.ShiftRight: return ">>";
				case BinaryOperatorType.BitwiseAnd: return "&";
				case BinaryOperatorType.BitwiseOr: return "|";
				case BinaryOperatorType.ExclusiveOr: return "^";
				case BinaryOperatorType.BooleanAnd: return "&&";
				case BinaryOperatorType.BooleanOr: return "||";
				case BinaryOperatorType.Equality: return "==";
				case BinaryOperatorType.Inequality: return "!=";
				case BinaryOperatorType.LessThan: return "<";
				case BinaryOperatorType.LessOrEqual: return "<=";
				case BinaryOperatorType.Greater: return ">";
				case BinaryOperatorType.GreaterOrEqual: return ">=";
				case BinaryOperatorType.Coalescing: return "??";
			}
			return binary.Name;
		}
		string Arguments(IEnumerable<Expression> arguments) {
			List<string> result = new List<string>();
			foreach (Expression argument in arguments)
				result.Add(Expr(argument));
			return string.Join(", ", result);
		}
		string TypeArguments(ReferenceExpressionBase reference) {
			if (!reference.IsGeneric) return string.Empty;
			List<string> result = new List<string>();
			foreach (TypeReferenceExpression argument in reference.TypeArguments)
				result.Add(argument.FullName);
			return "<" + string.Join(", ", result) + ">";
		}

		// C#'s binary operators from the loosest to the tightest
		static readonly string[] _BinaryLevels = { "??", "||", "&&", "|", "^", "&", "== !=", "< > <= >= is as", "<< >>", "+ -", "* / %" };
		/// <summary>How tightly the expression binds: 1 an assignment or lambda, 2 ?:, 3 to 13 the binary operators, 14 a prefix operator or cast, 15 a primary expression.</summary>
		int Precedence(Expression expression) {
			if (expression is AssignmentExpression || expression.ElementType == LanguageElementType.LambdaExpression || expression.ElementType == LanguageElementType.AnonymousMethodExpression)
				return 1;
			if (expression.ElementType == LanguageElementType.ConditionalExpression)
				return 2;
			string text = expression is BinaryOperatorExpression ? BinaryOperator((BinaryOperatorExpression)expression) : expression.ElementType == LanguageElementType.TypeOfExpression && expression.Name != "typeof" ? expression.Name : null;
			for (int level = 0; text != null && level < _BinaryLevels.Length; level++)
				if (Array.IndexOf(_BinaryLevels[level].Split(' '), text) >= 0)
					return 3 + level;
			if (expression is UnaryOperatorExpression && expression.ElementType != LanguageElementType.PostfixUnaryOperatorExpression || expression.ElementType == LanguageElementType.CastExpression || expression.ElementType == LanguageElementType.AwaitExpression ||
				expression is PrimitiveExpression && (expression.Name ?? string.Empty).StartsWith("-"))
				return 14;
			return 15;
		}
		/// <summary>The operand in parentheses where it binds less tightly than its place needs.</summary>
		string Operand(Expression expression, int precedence) {
			return expression != null && Precedence(expression) < precedence ? "(" + Expr(expression) + ")" : Expr(expression);
		}

		public string Expr(Expression expression) {
			if (expression == null) return string.Empty;
			switch (expression) {
				case TypeReferenceExpression type: return type.FullName;
				case PrimitiveExpression primitive:
					// a null made without its text (the decompiler's ldnull)
					return primitive.IsNullLiteral && string.IsNullOrEmpty(primitive.Name) ? (_Basic ? "Nothing" : "null") : primitive.Name;
				case ReferenceExpressionBase reference:
					return (reference.Qualifier != null ? Operand(reference.Qualifier, 15) + "." : string.Empty) + reference.Name + TypeArguments(reference);
				case ObjectCreationExpression creation: {
					string text = "new " + Expr(creation.Qualifier) + "(" + Arguments(creation.Arguments) + ")";
					// the members the decompiler sets as the object is made: { Name = value, ... }
					if (creation.ObjectInitializer != null) {
						List<string> members = new List<string>();
						foreach (LanguageElement member in creation.ObjectInitializer.DetailNodes)
							members.Add(member is MemberInitializerExpression ? member.Name + " = " + Expr(Detail(member, 0)) : Expr(member as Expression));
						text += " { " + string.Join(", ", members) + " }";
					}
					return text;
				}
				case MethodCallExpression call:
					return Operand(call.Qualifier, 15) + "(" + Arguments(call.Arguments) + ")";
				case AssignmentExpression assignment:
					return Expr(assignment.LeftSide) + " " + AssignmentOperator(assignment.AssignmentOperator) + " " + Expr(assignment.RightSide);
				case BinaryOperatorExpression binary: {
					// ?? groups from the right, the others from the left
					int precedence = Precedence(binary), fromRight = binary.BinaryOperator == BinaryOperatorType.Coalescing ? 1 : 0;
					return Operand(binary.LeftSide, precedence + fromRight) + " " + BinaryOperator(binary) + " " + Operand(binary.RightSide, precedence + 1 - fromRight);
				}
				case UnaryOperatorExpression unary:
					return unary.ElementType == LanguageElementType.PostfixUnaryOperatorExpression ? Operand(unary.Expression, 15) + unary.Name : unary.Name + Operand(unary.Expression, 14);
				case ParenthesizedExpression parenthesized:
					return "(" + Expr(parenthesized.Expression) + ")";
				case ThisReferenceExpression _: return _Basic ? "Me" : "this";
				case BaseReferenceExpression _: return _Basic ? "MyBase" : "base";
			}
			switch (expression.ElementType) {
				case LanguageElementType.ConditionalExpression:
					return Operand(Detail(expression, 0), 3) + " ? " + Expr(Detail(expression, 1)) + " : " + Expr(Detail(expression, 2));
				case LanguageElementType.IndexerExpression: {
					List<Expression> indexes = new List<Expression>();
					for (int i = 1; i < expression.DetailNodeCount; i++) indexes.Add(Detail(expression, i));
					return Operand(Detail(expression, 0), 15) + "[" + Arguments(indexes) + "]";
				}
				case LanguageElementType.CastExpression: return "(" + Expr(Detail(expression, 0)) + ")" + Operand(Detail(expression, 1), 14);
				case LanguageElementType.TypeOfExpression:
					return expression.Name == "typeof" ? "typeof(" + Expr(Detail(expression, 0)) + ")" : Operand(Detail(expression, 0), 10) + " " + expression.Name + " " + Expr(Detail(expression, 1));
				case LanguageElementType.AwaitExpression: return "await " + Operand(Detail(expression, 0), 14);
				case LanguageElementType.MethodArgument: return expression.Name + " " + Expr(Detail(expression, 0));
				case LanguageElementType.ArrayInitializationListExpression: {
					List<Expression> items = new List<Expression>();
					foreach (LanguageElement item in expression.DetailNodes) items.Add(item as Expression);
					return "{ " + Arguments(items) + " }";
				}
				case LanguageElementType.ArrayCreateExpression: {
					ArrayCreateExpression creation = expression as ArrayCreateExpression;
					if (creation != null) {
						// new T[size], new T[] { ... }, new[] { ... }
						List<Expression> sizes = new List<Expression>();
						foreach (Expression size in creation.Dimensions) sizes.Add(size);
						string type = creation.Type != null ? creation.Type.FullName : string.Empty;
						return creation.Initializer != null ? "new " + type + "[] " + Expr(creation.Initializer) : "new " + type + "[" + Arguments(sizes) + "]";
					}
					TypeReferenceExpression typeReference = Detail(expression, 0) as TypeReferenceExpression;
					Expression initializer = typeReference != null ? Detail(expression, 1) : Detail(expression, 0);
					return "new " + (typeReference != null ? typeReference.FullName : "[]") + (initializer != null ? " " + Expr(initializer) : string.Empty);
				}
				case LanguageElementType.LambdaExpression:
				case LanguageElementType.AnonymousMethodExpression: {
					List<string> parameters = new List<string>();
					foreach (LanguageElement parameter in expression.DetailNodes) parameters.Add(parameter.Name);
					if (expression.NodeCount == 1 && expression.Nodes[0] is Expression)
						return "(" + string.Join(", ", parameters) + ") => " + Expr((Expression)expression.Nodes[0]);
					CodeGen body = new CodeGen(_Basic);
					StringBuilder text = new StringBuilder();
					foreach (LanguageElement node in expression.Nodes) text.Append(body.Generate(node));
					return "(" + string.Join(", ", parameters) + ") => {" + Environment.NewLine + text + "}";
				}
			}
			return expression.Name;
		}
	}
}
