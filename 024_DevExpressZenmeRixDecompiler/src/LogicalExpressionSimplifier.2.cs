using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	partial class LogicalExpressionSimplifier {
		static BinaryOperatorType GetBinaryOperatorType(RelationalOperator relationalOperator) {
			switch(relationalOperator) {
				case RelationalOperator.Equal:
					return BinaryOperatorType.Equal;
				case RelationalOperator.Inequality:
					return BinaryOperatorType.NotEqual;
				case RelationalOperator.Less:
					return BinaryOperatorType.LessThan;
				case RelationalOperator.LessEqual:
					return BinaryOperatorType.LessThanOrEqual;
				case RelationalOperator.Greater:
					return BinaryOperatorType.GreaterThan;
				case RelationalOperator.GreaterEqual:
					return BinaryOperatorType.GreaterThanOrEqual;
			}
			return BinaryOperatorType.None;
		}
		/// <summary>
		/// Looks through parentheses (wrappedInParentheses tells whether there were any) at a
		/// logical or relational operation: its operator and sides. Anything else gives None and
		/// no sides.
		/// </summary>
		internal void PrepareBinaryOperator(Expression expression, out BinaryOperatorType operatorType, out Expression leftOperand, out Expression rightOperand, out bool wrappedInParentheses) {
			operatorType = BinaryOperatorType.None;
			leftOperand = null;
			rightOperand = null;
			wrappedInParentheses = false;
			Expression current = expression;
			while(current is ParenthesizedExpression) {
				wrappedInParentheses = true;
				current = ((ParenthesizedExpression)current).Expression;
			}
			LogicalOperation logical = current as LogicalOperation;
			if(logical != null) {
				if(logical.LogicalOperator == LogicalOperator.And)
					operatorType = BinaryOperatorType.BooleanAnd;
				else if(logical.LogicalOperator == LogicalOperator.Or)
					operatorType = BinaryOperatorType.BooleanOr;
			} else {
				RelationalOperation relational = current as RelationalOperation;
				if(relational != null)
					operatorType = GetBinaryOperatorType(relational.RelationalOperator);
			}
			if(operatorType == BinaryOperatorType.None)
				return;
			BinaryOperatorExpression binary = (BinaryOperatorExpression)current;
			leftOperand = binary.LeftSide;
			rightOperand = binary.RightSide;
		}
	}
}
