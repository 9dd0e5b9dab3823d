// Stand-in for the add-in's statement elements: one class a statement kind, with the parts its callers ask for.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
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
		public Expression Condition { get { return Header(0); } }
		public Else Else {
			get {
				foreach (object node in Nodes)
					if (node is Else)
						return (Else)node;
				return null;
			}
		}
		IExpression IIfStatement.Condition { get { return Condition; } }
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
		}
		internal static string ForPart(LanguageElement detail) { return detail.Text; }
	}
	[Serializable]
	public class ForEach : HeaderStatement, IForEachStatement {
		public ForEach() : base(LanguageElementType.ForEachStatement, "foreach") { }
		public BaseVariable LoopVariable { get { return HeaderVariables().Count > 0 ? (BaseVariable)HeaderVariables()[0] : null; } }
		public Expression Expression { get { return Header(0); } }
		IBaseVariable IForEachStatement.LoopVariable { get { return LoopVariable; } }
		IExpression IForEachStatement.Expression { get { return Expression; } }
	}
	[Serializable]
	public class While : HeaderStatement, IWhileStatement {
		public While() : base(LanguageElementType.While, "while") { }
		public Expression Condition { get { return Header(0); } }
	}
	[Serializable]
	public class Do : HeaderStatement, IDoStatement {
		public Do() : base(LanguageElementType.DoStatement, "do") { }
		public Expression Condition { get { return Header(0); } }
	}
	[Serializable]
	public class Switch : HeaderStatement, ISwitchStatement {
		public Switch() : base(LanguageElementType.Switch, "switch") { }
		public Expression Expression { get { return Header(0); } }
	}
	/// <summary>A switch section: its clauses (detail nodes) and its statements.</summary>
	[Serializable]
	public class Case : HeaderStatement, ICaseStatement {
		public Case() : base(LanguageElementType.CaseStatement, "case") { }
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
		public BaseVariable ExceptionVariable { get { return HeaderVariables().Count > 0 ? (BaseVariable)HeaderVariables()[0] : null; } }
		IBaseVariable ICatchStatement.ExceptionVariable { get { return ExceptionVariable; } }
	}
	[Serializable]
	public class Finally : Statement, IFinallyStatement {
		public Finally() : base(LanguageElementType.Statement, "finally") { }
	}
	[Serializable]
	public class UsingStatement : HeaderStatement, IUsingStatement {
		public UsingStatement() : base(LanguageElementType.Using, "using") { }
		public IElementCollection Initializers { get { return HeaderVariables(); } }
	}
	[Serializable]
	public class Lock : HeaderStatement, ILockStatement {
		public Lock() : base(LanguageElementType.Lock, "lock") { }
		public Expression Expression { get { return Header(0); } }
		IExpression ILockStatement.Expression { get { return Expression; } }
	}
	[Serializable]
	public class Return : HeaderStatement, IReturnStatement {
		public Return() : base(LanguageElementType.ReturnStatement, "return") { }
		public Return(Expression expression) : this() {
			if (expression != null) AddDetailNode(expression);
		}
		public Expression Expression { get { return Header(0); } }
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
	public class Break : Statement, IBreakStatement {
		public Break() : base(LanguageElementType.Break, "break") { }
	}
	[Serializable]
	public class Continue : Statement, IContinueStatement {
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
