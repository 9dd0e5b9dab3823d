/*
 * Decides whether the parentheses of a parenthesized expression can be removed without changing
 * its meaning. IsAvailable is the entry point: it allows this outright for clean references,
 * method calls and nested parentheses, and passes binary and unary operators to checks that
 * inspect where the parentheses sit. In these checks the operator's Parent is the parenthesized
 * node, and that node's Parent is the context being judged.
 */
using System;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis {
	public class RedundantParensCheck {
		/// <summary>
		/// True when the outer operator (first) binds more loosely than the inner one (second). For
		/// example, outer Add with inner Multiply gives true, as a + (b * c) equals a + b * c. Any
		/// pair not listed gives false.
		/// </summary>
		bool HasLessPriority(BinaryOperatorType first, BinaryOperatorType second) {
			switch(first) {
				case BinaryOperatorType.Add:
				case BinaryOperatorType.Subtract:
					return second == BinaryOperatorType.Multiply || second == BinaryOperatorType.Divide || second == BinaryOperatorType.Modulus;
				case BinaryOperatorType.Greater:
				case BinaryOperatorType.GreaterOrEqual:
				case BinaryOperatorType.LessThan:
				case BinaryOperatorType.LessOrEqual:
				case BinaryOperatorType.BooleanAnd:
				case BinaryOperatorType.BooleanOr:
					return second == BinaryOperatorType.Add || second == BinaryOperatorType.Subtract || second == BinaryOperatorType.Multiply || second == BinaryOperatorType.Divide || second == BinaryOperatorType.Modulus;
				default:
					return false;
			}
		}
		/// <summary>
		/// True when the parentheses are an argument of a call, as in f((a + b)). Also true when
		/// the context is not an Expression at all. False when the parentheses sit in a call but
		/// are not one of its arguments.
		/// </summary>
		bool CanRemoveParensFromBinaryOperatorInsideCall(BinaryOperatorExpression binaryOp) {
			if(binaryOp == null)
				return false;
			LanguageElement parent = ((LanguageElement)binaryOp).Parent;
			if(parent == null)
				return false;
			LanguageElement parent2 = parent.Parent;
			MethodCall call = parent2 as MethodCall;
			if(call != null) {
				return call.Arguments != null && call.Arguments.Contains(parent);
			}
			MethodCallExpression methodCall = parent2 as MethodCallExpression;
			if(methodCall != null) {
				return methodCall.Arguments != null && methodCall.Arguments.Contains(parent);
			}
			if(parent2 is Expression)
				return false;
			return true;
		}
		bool IsSub(BinaryOperatorType op) {
			return op == BinaryOperatorType.Subtract;
		}
		bool IsAdd(BinaryOperatorType op) {
			return op == BinaryOperatorType.Add;
		}
		bool IsSubOrAdd(BinaryOperatorType op) {
			return IsSub(op) || IsAdd(op);
		}
		/// <summary>
		/// Only outer Add with inner Add or Subtract passes, since a + (b - c) equals a + b - c,
		/// while a - (b + c) differs from a - b + c.
		/// </summary>
		bool CheckSubAddOperations(BinaryOperatorType op, BinaryOperatorType parensOp) {
			if(!IsSubOrAdd(op) || !IsSubOrAdd(parensOp))
				return false;
			if(IsSub(op))
				return false;
			else if(IsAdd(op) && IsSubOrAdd(parensOp))
				return true;
			return false;
		}
		/// <summary>
		/// Judges a binary operation that is wrapped in parentheses and sits inside another binary
		/// operation, where op is the outer operator and parensOpType the inner one.
		/// </summary>
		bool CanRemoveParensFromBinaryOperatorInsideBinary(BinaryOperatorExpression binaryOp) {
			if(binaryOp == null)
				return false;
			LanguageElement parent = ((LanguageElement)binaryOp).Parent;
			if(parent == null)
				return false;
			LanguageElement parens = parent.Parent;
			BinaryOperatorExpression parensOp = parens as BinaryOperatorExpression;
			if(parensOp == null) {
				if(parens is Expression)
					return false;
				return true;
			}
			// The parentheses must be a direct operand of the outer operator.
			if(parensOp.LeftSide != parent && parensOp.RightSide != parent)
				return false;
			BinaryOperatorType op = parensOp.BinaryOperator;
			BinaryOperatorType parensOpType = binaryOp.BinaryOperator;
			if(op == parensOpType) {
				// With the same operator on both levels, the non-associative ones keep their
				// parentheses: a / (b / c) differs from a / b / c.
				if(parensOpType == BinaryOperatorType.Divide || parensOpType == BinaryOperatorType.Subtract || parensOpType == BinaryOperatorType.Modulus)
					return false;
				else
					return true;
			}
			if(CheckSubAddOperations(op, parensOpType))
				return true;
			// For operator pairs that SourceModelUtils accepts, the parentheses may go only on the
			// left operand, where left-to-right grouping already builds the same tree.
			if(SourceModelUtils.IsCompatibleBinaryOperator(op, parensOpType))
				return parensOp.LeftSide == parent;
			return HasLessPriority(op, parensOpType);
		}
		bool CanRemoveParensFromBinaryOperator(BinaryOperatorExpression binaryOp) {
			if(binaryOp == null)
				return false;
			// The call context is tested first, so an argument's parentheses are accepted before
			// any operator precedence is considered.
			if(CanRemoveParensFromBinaryOperatorInsideCall(binaryOp))
				return true;
			if(CanRemoveParensFromBinaryOperatorInsideBinary(binaryOp))
				return true;
			return false;
		}
		bool CanRemoveParensFromUnaryOperator(UnaryOperatorExpression unaryOp) {
			if(unaryOp == null)
				return false;
			// A unary operation used as the target of a member reference needs parentheses, e.g.
			// (*p).x or (-a).y: as the reference's qualifier, or outside a detail node.
			LanguageElement parent = ((LanguageElement)unaryOp).Parent;
			IReferenceExpression rpar = parent.Parent as IReferenceExpression;
			if(rpar != null && (!parent.IsDetailNode || rpar.Source == parent))
				return false;
			return true;
		}
		public bool IsAvailable(LanguageElement element) {
			if(element == null)
				return false;
			Expression exp = element as Expression;
			if(exp == null)
				return false;
			ParenthesizedExpression pars = exp as ParenthesizedExpression;
			if(pars == null)
				return false;
			Expression expToCheck = pars.Expression;
			// A reference is unwrapped only when QualifiedExpressionHelper accepts its references
			// as clean.
			if(expToCheck is ElementReferenceExpression && QualifiedExpressionHelper.HasCleanReferences((IElement)expToCheck))
				return true;
			if(expToCheck is MethodCallExpression)
				return true;
			BinaryOperatorExpression binaryOp = expToCheck as BinaryOperatorExpression;
			if(binaryOp != null)
				return CanRemoveParensFromBinaryOperator(binaryOp);
			UnaryOperatorExpression unaryOp = expToCheck as UnaryOperatorExpression;
			if(unaryOp != null)
				return CanRemoveParensFromUnaryOperator(unaryOp);
			// Double parentheses such as ((x)) always lose the outer pair.
			if(expToCheck is ParenthesizedExpression)
				return true;
			return false;
		}
	}
}
