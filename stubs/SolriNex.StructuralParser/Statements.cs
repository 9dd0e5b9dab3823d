// Stand-in for the add-in's statement elements: one class a statement kind, with the parts its callers ask for.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// Models statements as tree elements whose header parts (conditions, collections, declared
	/// variables, clauses) sit in the detail nodes and whose bodies sit in the ordinary nodes.
	/// HeaderStatement counts only Expression detail nodes when it looks up a header by index, so
	/// index 0 means the first expression even when a variable comes before it. SetHeader replaces
	/// that expression in place, removes it for null, or appends the value when none exists. For
	/// marks each clause element by overwriting its Text with "init", "condition" or "iteration"
	/// and filters its detail nodes by that text. A Case counts as default when its flag says so
	/// or, with no flag set, when none of its details is an expression or a non-default clause, so
	/// an empty section is default. Case and Goto copy their extra data across clones through
	/// CloneDataFrom.
	/// </summary>
	public interface IUsingStatement : IStatement {
		IElementCollection Initializers { get; }
	}
	public interface IReturnStatement : IStatement {
		IExpression Expression { get; }
	}
	public interface IIfStatement : IStatement {
		IExpression Condition { get; }
	}
	public interface IElseStatement : IStatement { }
	public interface IThrowStatement : IStatement { }
	public interface IContinueStatement : IStatement { }
	public interface ISwitchStatement : IStatement { }
	public interface ITryStatement : IStatement { }
	public interface ILockStatement : IStatement {
		IExpression Expression { get; }
	}

	/// <summary>A statement whose first detail nodes are its header expressions and whose nodes are its body.</summary>
	[Serializable]
	public class HeaderStatement : Statement {
		public HeaderStatement(LanguageElementType elementType, string name) : base(elementType, name) { }
		/// <summary>The header expression at index (a condition, a collection, ...), or null.</summary>
		protected Expression Header(int index) {
			int count = 0;
			foreach (object detail in DetailNodes)
				if (detail is Expression && count++ == index)
					return (Expression)detail;
			return null;
		}
		/// <summary>Puts value in the place of the header expression at index (adds it when there is none).</summary>
		protected void SetHeader(int index, Expression value) {
			Expression old = Header(index);
			if (old != null) {
				int position = DetailNodes.IndexOf(old);
				if (value == null) DetailNodes.RemoveAt(position);
				else DetailNodes[position] = value;
			} else if (value != null)
				AddDetailNode(value);
		}
		protected IElementCollection HeaderVariables() {
			IElementCollection result = new IElementCollection();
			foreach (object detail in DetailNodes)
				if (detail is BaseVariable)
					result.Add((IElement)detail);
			return result;
		}
	}
	[Serializable]
	public class If : HeaderStatement, IIfStatement {
		public If() : base(LanguageElementType.IfStatement, "if") { }
		public If(Expression condition, LanguageElement body) : this() {
			if (condition != null) AddDetailNode(condition);
			if (body != null) AddNode(body);
		}
		public If(Expression condition, IEnumerable body) : this() {
			if (condition != null) AddDetailNode(condition);
			AddNodes(body);
		}
		/// <summary>The condition (an expression; typed as an element, as the decompiler sets it).</summary>
		public LanguageElement Condition {
			get { return Header(0); }
			set { SetHeader(0, value as Expression); }
		}
		public void SetCondition(LanguageElement condition) { Condition = condition; }
		public Else Else {
			get {
				foreach (object node in Nodes)
					if (node is Else)
						return (Else)node;
				return null;
			}
		}
		IExpression IIfStatement.Condition { get { return Condition as Expression; } }
	}
	[Serializable]
	public class Else : Statement, IElseStatement {
		public Else() : base(LanguageElementType.ElseStatement, "else") { }
	}
	[Serializable]
	public class For : HeaderStatement, IForStatement {
		public For() : base(LanguageElementType.ForStatement, "for") { }
		/// <summary>The variables and expressions of the loop's first clause.</summary>
		public IElementCollection Initializers {
			get {
				IElementCollection result = new IElementCollection();
				foreach (LanguageElement detail in DetailNodes)
					if (detail is BaseVariable || ForPart(detail) == "init")
						result.Add(detail);
				return result;
			}
		}
		public Expression Condition {
			get {
				foreach (LanguageElement detail in DetailNodes)
					if (ForPart(detail) == "condition")
						return (Expression)detail;
				return null;
			}
			set {
				Expression old = Condition;
				if (old != null) RemoveDetailNode(old);
				if (value == null) return;
				value.Text = "condition";
				AddDetailNode(value);
			}
		}
		internal static string ForPart(LanguageElement detail) { return detail.Text; }
		/// <summary>The expressions of the loop's last clause.</summary>
		public LanguageElementCollection Incrementors {
			get {
				LanguageElementCollection result = new LanguageElementCollection();
				foreach (LanguageElement detail in DetailNodes)
					if (ForPart(detail) == "iteration")
						result.Add(detail);
				return result;
			}
		}
		public void AddInitializer(LanguageElement initializer) {
			if (initializer == null) return;
			initializer.Text = "init";
			AddDetailNode(initializer);
		}
		public void AddIncrementor(LanguageElement incrementor) {
			if (incrementor == null) return;
			incrementor.Text = "iteration";
			AddDetailNode(incrementor);
		}
	}
	[Serializable]
	public class ForEach : HeaderStatement, IForEachStatement {
		public ForEach() : base(LanguageElementType.ForEachStatement, "foreach") { }
		public BaseVariable LoopVariable { get { return HeaderVariables().Count > 0 ? (BaseVariable)HeaderVariables()[0] : null; } }
		/// <summary>The collection: the header expression after the loop variable (a declared variable, or a reference to a local declared before, as the decompiler makes it).</summary>
		public Expression Expression {
			get { return Header(LoopVariable != null ? 0 : 1); }
			set { SetHeader(LoopVariable != null ? 0 : 1, value); }
		}
		IBaseVariable IForEachStatement.LoopVariable { get { return LoopVariable; } }
		IExpression IForEachStatement.Expression { get { return Expression; } }
	}
	[Serializable]
	public class While : HeaderStatement, IWhileStatement {
		public While() : base(LanguageElementType.While, "while") { }
		public While(Expression condition) : this() { Condition = condition; }
		public Expression Condition {
			get { return Header(0); }
			set { SetHeader(0, value); }
		}
		public void SetCondition(LanguageElement condition) { Condition = condition as Expression; }
	}
	[Serializable]
	public class Do : HeaderStatement, IDoStatement {
		public Do() : base(LanguageElementType.DoStatement, "do") { }
		public Do(Expression condition) : this() { Condition = condition; }
		public Expression Condition {
			get { return Header(0); }
			set { SetHeader(0, value); }
		}
		public void SetCondition(LanguageElement condition) { Condition = condition as Expression; }
	}
	[Serializable]
	public class Switch : HeaderStatement, ISwitchStatement {
		public Switch() : base(LanguageElementType.Switch, "switch") { }
		public Expression Expression {
			get { return Header(0); }
			set { SetHeader(0, value); }
		}
		public void AddCaseStatement(Case caseStatement) { AddNode(caseStatement); }
		public void AddCaseStatements(IEnumerable caseStatements) {
			if (caseStatements != null)
				foreach (LanguageElement caseStatement in caseStatements)
					AddNode(caseStatement);
		}
	}
	/// <summary>A switch section: its clauses (detail nodes) and its statements; a section made with its value holds it as its expression.</summary>
	[Serializable]
	public class Case : HeaderStatement, ICaseStatement {
		public Case() : base(LanguageElementType.CaseStatement, "case") { }
		public Case(Expression expression) : this() { Expression = expression; }
		/// <summary>The value of case value: (null for default:).</summary>
		public Expression Expression {
			get { return Header(0); }
			set { SetHeader(0, value); }
		}
		bool? _IsDefault;
		/// <summary>default: (set, or read from its clauses).</summary>
		public bool IsDefault {
			get {
				if (_IsDefault.HasValue)
					return _IsDefault.Value;
				foreach (object detail in DetailNodes)
					if (detail is Expression || detail is CaseClause && !((CaseClause)detail).IsDefault)
						return false;
				return true;
			}
			set { _IsDefault = value; }
		}
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			Case section = source as Case;
			if (section != null) _IsDefault = section._IsDefault;
		}
	}
	[Serializable]
	public class CaseClause : HeaderStatement, ICaseClauseStatement {
		public CaseClause(string name) : base(LanguageElementType.CaseClause, name) { }
		public bool IsDefault { get { return Name == "default"; } }
	}
	[Serializable]
	public class Try : Statement, ITryStatement {
		public Try() : base(LanguageElementType.TryStatement, "try") { }
	}
	[Serializable]
	public class Catch : HeaderStatement, ICatchStatement {
		public Catch() : base(LanguageElementType.CatchStatement, "catch") { }
		/// <summary>The type of the exceptions caught, when no variable is declared (catch (IOException)).</summary>
		public Expression Exception {
			get { return Header(0); }
			set { SetHeader(0, value); }
		}
		public BaseVariable ExceptionVariable { get { return HeaderVariables().Count > 0 ? (BaseVariable)HeaderVariables()[0] : null; } }
		IBaseVariable ICatchStatement.ExceptionVariable { get { return ExceptionVariable; } }
	}
	[Serializable]
	public class Finally : Statement, IFinallyStatement {
		public Finally() : base(LanguageElementType.Finally, "finally") { }
	}
	[Serializable]
	public class UsingStatement : HeaderStatement, IUsingStatement {
		public UsingStatement() : base(LanguageElementType.Using, "using") { }
		/// <summary>The resources: declared variables or assignments.</summary>
		public IElementCollection Initializers { get { return new IElementCollection(DetailNodes); } }
		public void AddInitializer(LanguageElement initializer) { AddDetailNode(initializer); }
	}
	[Serializable]
	public class Lock : HeaderStatement, ILockStatement {
		public Lock() : base(LanguageElementType.Lock, "lock") { }
		public Lock(Expression expression) : this() { if (expression != null) AddDetailNode(expression); }
		public Expression Expression { get { return Header(0); } }
		IExpression ILockStatement.Expression { get { return Expression; } }
	}
	/// <summary>A statement that leaves the current flow: break, continue, return, goto.</summary>
	[Serializable]
	public class FlowBreak : HeaderStatement {
		public FlowBreak(LanguageElementType elementType, string name) : base(elementType, name) { }
	}
	/// <summary>goto Label;</summary>
	[Serializable]
	public class Goto : FlowBreak {
		public Goto() : base(LanguageElementType.Goto, "goto") { }
		public Goto(string label) : this() { Label = label; }
		/// <summary>The name of the label it jumps to.</summary>
		public string Label { get; set; }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			Goto statement = source as Goto;
			if (statement != null) Label = statement.Label;
		}
	}
	/// <summary>Name: (a place a goto jumps to).</summary>
	[Serializable]
	public class Label : Statement {
		public Label() : base(LanguageElementType.Label, string.Empty) { }
		public Label(string name) : base(LanguageElementType.Label, name) { }
	}
	/// <summary>fixed (T* p = ...) { }: its pinned variables are detail nodes.</summary>
	[Serializable]
	public class Fixed : HeaderStatement {
		public Fixed() : base(LanguageElementType.Fixed, "fixed") { }
		public Fixed(IEnumerable variables) : this() {
			if (variables != null)
				foreach (LanguageElement variable in variables)
					AddDetailNode(variable);
		}
		public IElementCollection Initializers { get { return HeaderVariables(); } }
	}
	[Serializable]
	public class Return : FlowBreak, IReturnStatement {
		public Return() : base(LanguageElementType.ReturnStatement, "return") { }
		public Return(Expression expression) : this() {
			if (expression != null) AddDetailNode(expression);
		}
		public Expression Expression {
			get { return Header(0); }
			set { SetHeader(0, value); }
		}
		IExpression IReturnStatement.Expression { get { return Expression; } }
	}
	[Serializable]
	public class Throw : HeaderStatement, IThrowStatement {
		public Throw() : base(LanguageElementType.ThrowStatement, "throw") { }
		/// <summary>The thrown exception (null for a rethrow).</summary>
		public Expression Expression {
			get { return Header(0); }
			set {
				Expression old = Header(0);
				if (old != null) RemoveDetailNode(old);
				if (value != null) AddDetailNode(value);
			}
		}
	}
	[Serializable]
	public class Break : FlowBreak, IBreakStatement {
		public Break() : base(LanguageElementType.Break, "break") { }
	}
	[Serializable]
	public class Continue : FlowBreak, IContinueStatement {
		public Continue() : base(LanguageElementType.Continue, "continue") { }
	}
	/// <summary>A braced block of statements.</summary>
	[Serializable]
	public class Block : Statement, IBlockStatement {
		public Block() : base(LanguageElementType.Block, string.Empty) { }
	}
	/// <summary>A statement that only groups others (checked, unchecked, unsafe).</summary>
	[Serializable]
	public class FakeStatement : Statement, IFakeStatement {
		public FakeStatement(LanguageElementType elementType) : base(elementType, string.Empty) { }
	}
	/// <summary>An empty statement (;).</summary>
	[Serializable]
	public class EmptyStatement : Statement {
		public EmptyStatement() : base(LanguageElementType.Statement, ";") { }
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	public class CheckedStatement : FakeStatement, ICheckedStatement {
		public CheckedStatement() : base(LanguageElementType.CheckedStatement) { }
	}
	[Serializable]
	public class UncheckedStatement : FakeStatement, IUncheckedStatement {
		public UncheckedStatement() : base(LanguageElementType.UncheckedStatement) { }
	}
	[Serializable]
	public class UnsafeStatement : FakeStatement, IUnsafeStatement {
		public UnsafeStatement() : base(LanguageElementType.UnsafeStatement) { }
	}
}
