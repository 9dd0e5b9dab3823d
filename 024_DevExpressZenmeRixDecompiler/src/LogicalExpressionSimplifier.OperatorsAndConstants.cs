using System.Collections.Generic;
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
			static bool IsBooleanPrimitive(Expression expression, out bool value) {
			PrimitiveExpression primitive = OptimizeHelper.ExtractFromParens(expression) as PrimitiveExpression;
			value = false;
			if(primitive == null || primitive.PrimitiveType != PrimitiveType.Boolean || !(primitive.PrimitiveValue is bool))
				return false;
			value = (bool)primitive.PrimitiveValue;
			return true;
		}
		/// <summary>
		/// The symbol of true or false: the one a constant of the expression already has, else a new one (a constant a
		/// rule makes is a symbol too, so that the symbols are read back at the end as for any other leaf). The
		/// symbols of true and false are kept apart, neither is the other's negation, so that a negated constant
		/// is replaced by the other one.
		/// </summary>
		internal Expression GetConstant(bool value) {
			bool symbolValue;
			foreach(KeyValuePair<string, Expression> pair in Mnemonics)
				if(IsBooleanPrimitive(pair.Value, out symbolValue) && symbolValue == value)
					return new ElementReferenceExpression(pair.Key);
			string name = GetNextMnemonicName();
			Mnemonics.Add(name, new PrimitiveExpression(value ? "true" : "false") { PrimitiveType = PrimitiveType.Boolean, PrimitiveValue = value });
			return new ElementReferenceExpression(name);
		}
		/// <summary>Whether the expression is a constant or a symbol that stands for one, and which.</summary>
		internal bool IsConstant(Expression expression, out bool value) {
			if(IsBooleanPrimitive(expression, out value))
				return true;
			ElementReferenceExpression symbol = OptimizeHelper.ExtractFromParens(expression) as ElementReferenceExpression;
			Expression constant;
			return symbol != null && symbol.Qualifier == null && Mnemonics.TryGetValue(symbol.Name, out constant) && IsBooleanPrimitive(constant, out value);
		}
	}
}
