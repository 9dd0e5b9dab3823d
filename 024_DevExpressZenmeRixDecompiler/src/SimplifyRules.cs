/*
 * Rules that each make at most one rewrite of the simplifier's tree per Apply call and report it
 * by returning true; false means the expression was left untouched. Each rule reads an and/or
 * chain as a flat list of operands through CollectExpressions, then changes the tree only through
 * the simplifier's Replace or through ExcludeExpression, and throws through the simplifier when
 * that change does not take. Constants are put in as the simplifier's symbols, so that they are
 * read back like any other leaf.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	/// <summary>
	/// Drops parentheses that change nothing: around a single operand, around parentheses, and
	/// around a chain nested in a chain of the same operator. The simplifier's own root wrapper
	/// stays.
	/// </summary>
	class SimplifyParenthesRule : SimplifyExpressionRuleBase {
		public SimplifyParenthesRule(LogicalExpressionSimplifier simplifier)
			: base(simplifier) {
		}
		public override bool Apply(Expression expression) {
			// A fake node is the simplifier's own root wrapper, and a node without a parent has no
			// place to hold a replacement, so neither is touched.
			ParenthesizedExpression parenthesized = expression as ParenthesizedExpression;
			if(parenthesized == null || parenthesized.IsFakeNode || parenthesized.Parent == null)
				return false;
			Expression inner = parenthesized.Expression;
			if(inner == null)
				return false;
			// Parentheses around parentheses, or around anything that is neither a binary
			// operation nor a conditional (a single operand), never change the meaning.
			bool redundant = inner is ParenthesizedExpression || !(inner is BinaryOperatorExpression || inner is ConditionalExpression);
			if(!redundant) {
				BinaryOperatorType innerType = GetBinaryOperatorType(inner);
				Expression parent = parenthesized.Parent as Expression;
				// For example, in a & (b & c) the inner pair is dropped because its operator is
				// the same as its parent's, while a & (b | c) keeps its pair.
				redundant = CanSimplify(innerType) && parent != null && !(parent is ParenthesizedExpression) && GetBinaryOperatorType(parent) == innerType;
				redundant |= parenthesized.Parent is ParenthesizedExpression;
			}
			if(!redundant)
				return false;
			if(!Simplifier.Replace(parenthesized.Parent, parenthesized, inner))
				LogicalExpressionSimplifier.ThrowAboutReplace();
			return true;
		}
	}

	/// <summary>
	/// Multiplies out a conjunction over a disjunction: (a | b) &amp; c = (a &amp; c) | (b &amp; c).
	/// </summary>
	class CNFtoDNFRule : SimplifyExpressionRuleBase {
		public CNFtoDNFRule(LogicalExpressionSimplifier simplifier)
			: base(simplifier) {
		}
		public override bool Apply(Expression expression) {
			if(GetBinaryOperatorType(expression) != BinaryOperatorType.BooleanAnd || expression.Parent == null)
				return false;
			List<Expression> operands = new List<Expression>();
			CollectExpressions(expression, operands, BinaryOperatorType.Undefined);
			// Only the first disjunction among the operands is multiplied out in one call.
			Expression disjunction = operands.Find(operand => GetBinaryOperatorType(operand) == BinaryOperatorType.BooleanOr);
			if(disjunction == null)
				return false;
			List<Expression> terms = new List<Expression>();
			CollectExpressions(disjunction, terms, BinaryOperatorType.Undefined);
			Expression result = null;
			// Each term comes first in its product, followed by clones of the other operands in
			// their order: a & (b | c) & d gives (b & a & d) | (c & a & d).
			foreach(Expression term in terms) {
				Expression product = Clone(term);
				foreach(Expression operand in operands)
					if(operand != disjunction)
						product = OptimizeHelper.CreateLogicalOperation(product, BinaryOperatorType.BooleanAnd, Clone(operand));
				result = result == null ? product : OptimizeHelper.CreateLogicalOperation(result, BinaryOperatorType.BooleanOr, product);
			}
			if(!Simplifier.Replace(expression.Parent, expression, result))
				LogicalExpressionSimplifier.ThrowAboutReplace();
			return true;
		}
	}

	/// <summary>
	/// a | a = a, a &amp; a = a.
	/// </summary>
	class RemoveDuplicatesRule : SimplifyExpressionRuleBase {
		public RemoveDuplicatesRule(LogicalExpressionSimplifier simplifier)
			: base(simplifier) {
		}
		public override bool Apply(Expression expression) {
			if(!CanSimplify(GetBinaryOperatorType(expression)))
				return false;
			List<Expression> operands = new List<Expression>();
			CollectExpressions(expression, operands, BinaryOperatorType.Undefined);
			// Only later operands are searched, so each pair is found once, from its first member;
			// the later copy is the one removed, and only one copy goes per call.
			for(int i = 0; i < operands.Count; i++) {
				List<Expression> duplicates = FindDuplicates(operands[i], new List<Expression>(), operands.GetRange(i + 1, operands.Count - i - 1));
				if(duplicates.Count == 0)
					continue;
				if(!ExcludeExpression(duplicates[0]))
					LogicalExpressionSimplifier.ThrowAboutExclude();
				return true;
			}
			return false;
		}
	}

	/// <summary>
	/// a | !a = true, a &amp; !a = false.
	/// </summary>
	class ReplaceByConstantRule : SimplifyExpressionRuleBase {
		public ReplaceByConstantRule(LogicalExpressionSimplifier simplifier)
			: base(simplifier) {
		}
		public override bool Apply(Expression expression) {
			BinaryOperatorType operatorType = GetBinaryOperatorType(expression);
			if(!CanSimplify(operatorType) || expression.Parent == null)
				return false;
			List<Expression> operands = new List<Expression>();
			CollectExpressions(expression, operands, BinaryOperatorType.Undefined);
			// A single operand with its negation anywhere in the chain decides the whole chain: an
			// or becomes true and an and becomes false.
			foreach(Expression operand in operands) {
				if(FindReversed(operand, operands) == null)
					continue;
				if(!Simplifier.Replace(expression.Parent, expression, GetBooleanExpression(operatorType == BinaryOperatorType.BooleanOr)))
					LogicalExpressionSimplifier.ThrowAboutReplace();
				return true;
			}
			return false;
		}
	}

	/// <summary>
	/// !!a = a, and the negation of a constant is the other constant.
	/// </summary>
	class RemoveRedundantInversionRule : SimplifyExpressionRuleBase {
		public RemoveRedundantInversionRule(LogicalExpressionSimplifier simplifier)
			: base(simplifier) {
		}
		public override bool Apply(Expression expression) {
			LogicalInversion inversion = expression as LogicalInversion;
			if(inversion == null || inversion.Parent == null)
				return false;
			// Parentheses around the operand are looked through, so !(!a) and !(true) are matched
			// as well.
			Expression operand = OptimizeHelper.ExtractFromParens(inversion.Expression) as Expression;
			Expression replacement = null;
			bool value;
			LogicalInversion inner = operand as LogicalInversion;
			if(inner != null)
				replacement = inner.Expression;
			else if(IsBoolean(operand, out value))
				replacement = GetBooleanExpression(!value);
			if(replacement == null)
				return false;
			if(!Simplifier.Replace(inversion.Parent, inversion, replacement))
				LogicalExpressionSimplifier.ThrowAboutReplace();
			return true;
		}
	}

	/// <summary>
	/// a &amp; true = a, a | false = a, a &amp; false = false, a | true = true.
	/// </summary>
	class RemoveRedundantConstantRule : SimplifyExpressionRuleBase {
		public RemoveRedundantConstantRule(LogicalExpressionSimplifier simplifier)
			: base(simplifier) {
		}
		public override bool Apply(Expression expression) {
			BinaryOperatorType operatorType = GetBinaryOperatorType(expression);
			if(!CanSimplify(operatorType) || expression.Parent == null)
				return false;
			List<Expression> operands = new List<Expression>();
			CollectExpressions(expression, operands, BinaryOperatorType.Undefined);
			// True is the neutral constant of an and and false that of an or; the other value
			// absorbs the chain.
			bool neutral = operatorType == BinaryOperatorType.BooleanAnd;
			foreach(Expression operand in operands) {
				bool value;
				if(!IsBoolean(operand, out value))
					continue;
				// The first constant found decides: a & true drops the true and leaves a, while a
				// & false replaces the whole chain with the false symbol.
				if(value == neutral) {
					if(!ExcludeExpression(operand))
						LogicalExpressionSimplifier.ThrowAboutExclude();
				} else if(!Simplifier.Replace(expression.Parent, expression, GetBooleanExpression(value)))
					LogicalExpressionSimplifier.ThrowAboutReplace();
				return true;
			}
			return false;
		}
	}
}
