using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	/// <summary>
	/// Helpers of the simplifier's rules, which work on chains of one logical operator
	/// (a &amp; b &amp; c) whose operands the simplifier has turned into symbols.
	/// </summary>
	abstract class SimplifyExpressionRuleBase : ISimplifyExpressionRule {
		readonly LogicalExpressionSimplifier _Simplifier;
		protected SimplifyExpressionRuleBase(LogicalExpressionSimplifier simplifier) {
			_Simplifier = simplifier;
		}
		public LogicalExpressionSimplifier Simplifier { get { return _Simplifier; } }
		public virtual bool Enabled { get { return true; } }
		public abstract bool Apply(Expression expression);
		protected BinaryOperatorType GetBinaryOperatorType(Expression expression) {
			return Simplifier.GetBinaryOperatorType(expression);
		}
		/// <summary>
		/// Only and/or chains are simplified.
		/// </summary>
		protected static bool CanSimplify(BinaryOperatorType operatorType) {
			return operatorType == BinaryOperatorType.BooleanAnd || operatorType == BinaryOperatorType.BooleanOr;
		}
		/// <summary>
		/// The operands of the chain of operatorType (Undefined: the expression's own operator);
		/// a nested chain of the same operator is flattened, anything else is one operand.
		/// </summary>
		protected void CollectExpressions(Expression expression, List<Expression> result, BinaryOperatorType operatorType) {
			if(expression == null)
				return;
			BinaryOperatorType type;
			Expression left, right;
			bool wrapped;
			Simplifier.PrepareBinaryOperator(expression, out type, out left, out right, out wrapped);
			if(operatorType == BinaryOperatorType.Undefined)
				operatorType = type;
			if(!CanSimplify(type) || type != operatorType) {
				result.Add(expression);
				return;
			}
			CollectExpressions(left, result, operatorType);
			CollectExpressions(right, result, operatorType);
		}
		protected bool IsEqual(Expression first, Expression second) {
			return Simplifier.IsEqual(first, second);
		}
		/// <summary>
		/// Adds to result the items of source, other than item itself, that equal item.
		/// </summary>
		protected List<Expression> FindDuplicates(Expression item, List<Expression> result, List<Expression> source) {
			foreach(Expression candidate in source)
				if(candidate != item && IsEqual(item, candidate))
					result.Add(candidate);
			return result;
		}
		/// <summary>
		/// The first item of source that is the negation of item.
		/// </summary>
		protected Expression FindReversed(Expression item, List<Expression> source) {
			foreach(Expression candidate in source)
				if(candidate != item && Simplifier.IsReversedTo(item, candidate))
					return candidate;
			return null;
		}
		protected Expression Clone(Expression expression) {
			return Simplifier.Clone(expression, Simplifier.Processor != null);
		}
		/// <summary>
		/// Takes an operand out of its chain: the operator node that holds it is replaced by its
		/// other side.
		/// </summary>
		protected bool ExcludeExpression(Expression operand) {
			LanguageElement node = operand;
			while(node.Parent is ParenthesizedExpression && !node.Parent.IsFakeNode)
				node = node.Parent;
			BinaryOperatorExpression chain = node.Parent as BinaryOperatorExpression;
			if(chain == null || chain.Parent == null)
				return false;
			Expression other = chain.LeftSide == node ? chain.RightSide : chain.RightSide == node ? chain.LeftSide : null;
			if(other == null)
				return false;
			return Simplifier.Replace(chain.Parent, chain, other);
		}
		/// <summary>The symbol of a constant (the simplifier works on symbols; they are read back as what they stand for).</summary>
		protected Expression GetBooleanExpression(bool value) {
			return Simplifier.GetConstant(value);
		}
		/// <summary>Whether the expression is true or false: a constant, or a symbol standing for one.</summary>
		protected bool IsBoolean(Expression expression, out bool value) {
			return Simplifier.IsConstant(expression, out value);
		}
	}
}
