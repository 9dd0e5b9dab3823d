using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
	/// <summary>
	/// A chain of conditional jumps as a tree: a node is an If whose condition sends control to
	/// IfBranchTarget when true and to ElseBranchTarget when false; a leaf (no branches) is a jump
	/// target (a label, a statement, or a boolean constant).
	/// </summary>
	public class ConditionTree {
		readonly LanguageElement _Element;
		public ConditionTree(LanguageElement element) {
			_Element = element;
		}
		public LanguageElement Element { get { return _Element; } }
		public ConditionTree IfBranchTarget { get; set; }
		public ConditionTree ElseBranchTarget { get; set; }
		bool IsLeaf { get { return IfBranchTarget == null && ElseBranchTarget == null; } }
		/// <summary>
		/// Two targets are the same element, labels of one name, or equal constants.
		/// </summary>
		public static bool TargetsAreEqual(LanguageElement first, LanguageElement second) {
			if(first == second)
				return true;
			if(first == null || second == null)
				return false;
			Label firstLabel = first as Label;
			Label secondLabel = second as Label;
			if(firstLabel != null && secondLabel != null)
				return !string.IsNullOrEmpty(firstLabel.Name) && firstLabel.Name == secondLabel.Name;
			PrimitiveExpression firstPrimitive = first as PrimitiveExpression;
			PrimitiveExpression secondPrimitive = second as PrimitiveExpression;
			if(firstPrimitive != null && secondPrimitive != null)
				return firstPrimitive.PrimitiveType == secondPrimitive.PrimitiveType && Equals(firstPrimitive.PrimitiveValue, secondPrimitive.PrimitiveValue);
			return false;
		}
		public static bool ContainsTarget(LanguageElementCollection targets, LanguageElement element) {
			if(targets == null)
				return false;
			foreach(LanguageElement target in targets)
				if(TargetsAreEqual(target, element))
					return true;
			return false;
		}
		/// <summary>
		/// Puts newTree in place of every leaf of this tree that is the target oldTarget.
		/// </summary>
		public void Replace(LanguageElement oldTarget, ConditionTree newTree) {
			if(IfBranchTarget != null) {
				if(IfBranchTarget.IsLeaf && TargetsAreEqual(IfBranchTarget.Element, oldTarget))
					IfBranchTarget = newTree;
				else
					IfBranchTarget.Replace(oldTarget, newTree);
			}
			if(ElseBranchTarget != null) {
				if(ElseBranchTarget.IsLeaf && TargetsAreEqual(ElseBranchTarget.Element, oldTarget))
					ElseBranchTarget = newTree;
				else
					ElseBranchTarget.Replace(oldTarget, newTree);
			}
		}
		static Expression Clone(Expression expression, InstructionProcessor processor) {
			if(processor != null)
				return processor.SmartClone(expression) as Expression;
			return expression.Clone() as Expression;
		}
		/// <summary>
		/// The condition under which control reaches trueTarget rather than falseTarget; null when
		/// a leaf is neither of them.
		/// </summary>
		static Expression GetCondition(ConditionTree tree, LanguageElement trueTarget, LanguageElement falseTarget, InstructionProcessor processor, out bool? constant) {
			constant = null;
			if(tree == null)
				return null;
			if(tree.IsLeaf) {
				if(TargetsAreEqual(tree.Element, trueTarget))
					constant = true;
				else if(TargetsAreEqual(tree.Element, falseTarget))
					constant = false;
				return null;
			}
			If ifStatement = tree.Element as If;
			Expression condition = ifStatement == null ? null : ifStatement.Condition as Expression;
			if(condition == null || tree.IfBranchTarget == null || tree.ElseBranchTarget == null)
				return null;
			bool? whenTrue, whenFalse;
			Expression ifBranch = GetCondition(tree.IfBranchTarget, trueTarget, falseTarget, processor, out whenTrue);
			if(ifBranch == null && whenTrue == null)
				return null;
			Expression elseBranch = GetCondition(tree.ElseBranchTarget, trueTarget, falseTarget, processor, out whenFalse);
			if(elseBranch == null && whenFalse == null)
				return null;
			if(whenTrue.HasValue && whenFalse.HasValue && whenTrue.Value == whenFalse.Value) {
				constant = whenTrue;
				return null;
			}
			if(whenTrue == true && whenFalse == false)
				return Clone(condition, processor);
			if(whenTrue == false && whenFalse == true)
				return OptimizeHelper.ReverseConditionUnsimplified(Clone(condition, processor));
			if(whenTrue == true)
				return OptimizeHelper.CreateLogicalOperation(Clone(condition, processor), BinaryOperatorType.BooleanOr, elseBranch);
			if(whenTrue == false)
				return OptimizeHelper.CreateLogicalOperation(OptimizeHelper.ReverseConditionUnsimplified(Clone(condition, processor)), BinaryOperatorType.BooleanAnd, elseBranch);
			if(whenFalse == true)
				return OptimizeHelper.CreateLogicalOperation(OptimizeHelper.ReverseConditionUnsimplified(Clone(condition, processor)), BinaryOperatorType.BooleanOr, ifBranch);
			if(whenFalse == false)
				return OptimizeHelper.CreateLogicalOperation(Clone(condition, processor), BinaryOperatorType.BooleanAnd, ifBranch);
			Expression taken = OptimizeHelper.CreateLogicalOperation(Clone(condition, processor), BinaryOperatorType.BooleanAnd, ifBranch);
			Expression notTaken = OptimizeHelper.CreateLogicalOperation(OptimizeHelper.ReverseConditionUnsimplified(Clone(condition, processor)), BinaryOperatorType.BooleanAnd, elseBranch);
			return OptimizeHelper.CreateLogicalOperation(taken, BinaryOperatorType.BooleanOr, notTaken);
		}
		/// <summary>
		/// The simplified condition under which the tree's jumps end at trueTarget rather than at
		/// falseTarget; null when the tree does not lead to exactly these two.
		/// </summary>
		public static Expression GetConditionSimplified(ConditionTree tree, LanguageElement trueTarget, LanguageElement falseTarget, InstructionProcessor processor) {
			bool? constant;
			Expression condition = GetCondition(tree, trueTarget, falseTarget, processor, out constant);
			if(condition == null)
				return null;
			return LogicalExpressionSimplifier.Simplify(condition, processor);
		}
	}
}
