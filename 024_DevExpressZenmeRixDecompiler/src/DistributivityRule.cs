/*
 * Factors a term shared by two sibling groups out of a | or & chain; under root |, (a & b) | (a &
 * c) becomes a & (b | c). Apply collects the root's operands. FindCommonPart scans ordered pairs
 * of siblings that use the reversed operator, and CheckCommonElements splits each pair into shared
 * and leftover terms. BuildReplacement then assembles the factored form. On success the right
 * sibling is excluded and the left sibling is replaced by the new expression; a failure in either
 * step is thrown, and at most one factoring happens per call.
 */
using System;
using System.Collections.Generic;

using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    class DistributivityRule : SimplifyExpressionRuleBase {
        public DistributivityRule(LogicalExpressionSimplifier simplifier)
            : base(simplifier) {
        }
        /// <summary>
        /// Matches only one left term: the outer loop breaks after the first left child that equals
        /// anything on the right, and that child is added once per equal right child. Matched terms
        /// are then removed from both lists, which the caller keeps as leftovers; [a, b] against
        /// [c, a] gives common [a], left [b], right [c].
        /// </summary>
        void CheckCommonElements(List<Expression> leftExpressions, List<Expression> rightExpressions, out List<Expression> common) {
            common = new List<Expression>();
            List<Expression> commonRight = new List<Expression>();
            foreach (Expression leftChild in leftExpressions) {
                if (common.Count != 0)
                    break;
                foreach (Expression rightChild in rightExpressions) {
                    if (IsEqual(leftChild, rightChild)) {
                        common.Add(leftChild);
                        commonRight.Add(rightChild);
                    }
                }
            }
            foreach (Expression comExp in common) {
                leftExpressions.Remove(comExp);
            }
            foreach (Expression comExp in commonRight) {
                rightExpressions.Remove(comExp);
            }
        }
        /// <summary>
        /// Returns the shared terms of the first ordered pair that has any, together with that
        /// pair's leftovers, or null. left and right are overwritten for every pair examined, so
        /// they are meaningful only when the result is non-null.
        /// </summary>
        List<Expression> FindCommonPart(List<Expression> expressions, BinaryOperatorType opType, out List<Expression> remainingLeft, out List<Expression> remainingRight, out Expression left, out Expression right) {
            left = null;
            right = null;
            remainingLeft = null;
            remainingRight = null;
            BinaryOperatorType reversedType = Simplifier.GetReversed(opType);
            for (int i = 0; i < expressions.Count; i++) {
                for (int j = 0; j < expressions.Count; j++) {
                    if (i == j)
                        continue;
                    left = expressions[i];
                    right = expressions[j];
                    // Both siblings must use the reversed operator, such as & groups under a |
                    // root, because only such groups can have a factor pulled out.
                    if (GetBinaryOperatorType(left) != reversedType || GetBinaryOperatorType(right) != reversedType) {
                        continue;
                    }
                    List<Expression> leftExpressions = new List<Expression>();
                    List<Expression> rightExpressions = new List<Expression>();
                    CollectExpressions(left, leftExpressions, BinaryOperatorType.Undefined);
                    CollectExpressions(right, rightExpressions, BinaryOperatorType.Undefined);
                    List<Expression> common;
                    CheckCommonElements(leftExpressions, rightExpressions, out common);
                    if (common.Count != 0) {
                        remainingLeft = leftExpressions;
                        remainingRight = rightExpressions;
                        return common;
                    }
                }
            }
            return null;
        }
        /// <summary>
        /// Returns null when nothing is shared or when either side has no leftover terms, and in
        /// that case the rule makes no change.
        /// </summary>
        Expression BuildReplacement(List<Expression> common, List<Expression> remainingLeft, List<Expression> remainingRight, BinaryOperatorType opType) {
            if (common == null)
                return null;
            if (remainingLeft == null || remainingLeft.Count == 0)
                return null;
            if (remainingRight == null || remainingRight.Count == 0)
                return null;

            BinaryOperatorType reversedType = Simplifier.GetReversed(opType);
            Expression remainingLeftExpression = Clone(remainingLeft[0]);
            int i;
            for (i = 1; i < remainingLeft.Count; i++) {
                remainingLeftExpression = OptimizeHelper.CreateLogicalOperation(remainingLeftExpression, reversedType, Clone(remainingLeft[i]));
            }
            Expression remainingRightExpression = Clone(remainingRight[0]);
            int j;
            for (j = 1; j < remainingRight.Count; j++) {
                remainingRightExpression = OptimizeHelper.CreateLogicalOperation(remainingRightExpression, reversedType, Clone(remainingRight[j]));
            }
            // Each list is folded left to right with the reversed operator. The two leftover parts
            // are joined with the root operator and then attached to the shared part, so common
            // [a] with leftovers [b] and [c] under root | gives a & (b | c).
            Expression middlePart = Clone(common[0]);
            for (int k = 1; k < common.Count; k++) {
                middlePart = OptimizeHelper.CreateLogicalOperation(middlePart, reversedType, Clone(common[k]));
            }
            remainingRightExpression = OptimizeHelper.CreateLogicalOperation(remainingLeftExpression, opType, remainingRightExpression);
            middlePart = OptimizeHelper.CreateLogicalOperation(middlePart, reversedType, remainingRightExpression);
            return middlePart;
        }
        public override bool Apply(Expression expression) {
            BinaryOperatorType expressionOpType = GetBinaryOperatorType(expression);
            if (!CanSimplify(expressionOpType))
                return false;

            List<Expression> expressions = new List<Expression>();
            CollectExpressions(expression, expressions, BinaryOperatorType.Undefined);
            if (expressions.Count < 2)
                return false;

            Expression left, right;
            List<Expression> remainingLeft, remainingRight;

            List<Expression> common = FindCommonPart(expressions, expressionOpType, out remainingLeft, out remainingRight, out left, out right);

            // When no pair shares a term, common is null and BuildReplacement returns null, so
            // Apply reports no change.
            Expression middlePart = BuildReplacement(common, remainingLeft, remainingRight, expressionOpType);
            if (middlePart == null)
                return false;

            // The right sibling is excluded before the left one is replaced; middlePart holds only
            // clones, so it does not depend on the excluded nodes.
            if (!ExcludeExpression(right))
                LogicalExpressionSimplifier.ThrowAboutExclude();

            if (!Simplifier.Replace(left.Parent, left, middlePart))
                LogicalExpressionSimplifier.ThrowAboutReplace();

            return true;
        }
    }
}
