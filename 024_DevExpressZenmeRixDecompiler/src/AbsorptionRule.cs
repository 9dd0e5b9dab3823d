/*
 * Rewrites a chain of | or & terms by absorbing one operand into a sibling that uses the other
 * operator, and makes at most one rewrite per Apply call. Apply collects the root's operands once.
 * It first tries pattern 1, a single term against a compound sibling, and tries pattern 2, a
 * two-term compound against a longer compound of the same operator, only if pattern 1 changed
 * nothing. Both patterns scan every ordered pair of distinct operands, so each pair is tried in
 * both roles, and both stop at the first match. Changes go through ExcludeExpression and
 * Simplifier.Replace, and a failed step is thrown through LogicalExpressionSimplifier instead of
 * being returned as false.
 */
using System;
using System.Collections.Generic;

using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    class AbsorptionRule : SimplifyExpressionRuleBase {
        public AbsorptionRule(LogicalExpressionSimplifier simplifier)
            : base(simplifier) {
        }
        #region Pattern #1
        /*
        a | (!a & !b) = a | !b
        a & (!a | !b) = a & !b
        */
        private bool PreparePattern1(Expression left, Expression right, BinaryOperatorType rootOpType, out List<Expression> rightExpressions) {
            // rightExpressions is assigned before any check, so callers get a list even when the
            // pair is rejected.
            rightExpressions = new List<Expression>();

            BinaryOperatorType leftOpType = GetBinaryOperatorType(left);
            BinaryOperatorType rightOpType = GetBinaryOperatorType(right);
            // A left operand whose own operator passes CanSimplify is rejected here; pattern 2
            // requires exactly that kind of left operand.
            if (CanSimplify(leftOpType))
                return false;

            // A right operand with the root's own operator is rejected, so the right side must be
            // an opposite-operator group, like the a & b in a | (a & b).
            if (!CanSimplify(rightOpType) || rightOpType == rootOpType)
                return false;

            List<Expression> leftExpressions = new List<Expression>();
            CollectExpressions(left, leftExpressions, BinaryOperatorType.Undefined);
            if (leftExpressions.Count != 1)
                return false;

            CollectExpressions(right, rightExpressions, BinaryOperatorType.Undefined);
            if (rightExpressions.Count < 2)
                return false;

            return true;
        }
        /// <summary>
        /// Tries every ordered pair i != j, with expressions[i] as the single term and
        /// expressions[j] as the group, and returns true after the first change it makes.
        /// </summary>
        private bool ReplacePattern1(List<Expression> expressions, BinaryOperatorType rootOpType) {
            if (expressions.Count < 2)
                return false;
            for (int i = 0; i < expressions.Count; i++) {
                for (int j = 0; j < expressions.Count; j++) {
                    if (i == j)
                        continue;
                    Expression left = expressions[i];
                    Expression right = expressions[j];
                    List<Expression> rightExpressions;
                    if (PreparePattern1(left, right, rootOpType, out rightExpressions)) {
                        // If left occurs again inside the group, the whole group is absorbed:
                        // under root |, a | (a & b) drops (a & b) and keeps a.
                        List<Expression> duplicates = FindDuplicates(left, new List<Expression>(), rightExpressions);
                        if (duplicates.Count > 0) {
                            if (!ExcludeExpression(right))
                                LogicalExpressionSimplifier.ThrowAboutExclude();
                            return true;
                        }
                        // Without a duplicate, only a reversed counterpart of left is removed from
                        // the group, so a | (!a & b) becomes a | b.
                        Expression reversed = FindReversed(left, rightExpressions);
                        if (reversed != null) {
                            if (!ExcludeExpression(reversed))
                                LogicalExpressionSimplifier.ThrowAboutExclude();
                            return true;
                        }
                    }
                }
            }
            return false;
        }
        #endregion
        #region Pattern #2
        /// <summary>
        /// A duplicate of left1 wins over a reversed counterpart. reversedFound records which kind
        /// matched, so that the second lookup can require the other kind.
        /// </summary>
        private Expression FindFirstAssotiation(Expression left1, List<Expression> rightExpressions, out bool reversedFound) {
            reversedFound = false;

            List<Expression> duplicates = FindDuplicates(left1, new List<Expression>(), rightExpressions);
            if (duplicates.Count > 0)
                return duplicates[0];

            Expression reversed = FindReversed(left1, rightExpressions);
            reversedFound = reversed != null;

            return reversed;
        }
        /// <summary>
        /// Requires the opposite kind of match from the first: a duplicate of left2 if left1
        /// matched reversed, otherwise a reversed counterpart. A null result makes the caller skip
        /// the pair.
        /// </summary>
        private Expression FindSecondAssotiation(Expression left2, List<Expression> rightExpressions, bool reversedFound) {
            if (reversedFound) {
                List<Expression> duplicates = FindDuplicates(left2, new List<Expression>(), rightExpressions);
                if (duplicates.Count > 0)
                    return duplicates[0];
                return null;
            }

            Expression reversed = FindReversed(left2, rightExpressions);
            return reversed;
        }
        /// <summary>
        /// With chain operator |, left terms x, y and leftover right terms r1, r2 this yields x
        /// &amp; (y | (r1 &amp; r2)); with no leftovers only x is kept.
        /// </summary>
        private Expression BuildExpressionForReplace(Expression left1, Expression left2, List<Expression> remainingRightExpressions, BinaryOperatorType rootOpType) {
            // With no leftovers, (x & y) | (x & !y) collapses to x, because y and !y cancel out.
            if (remainingRightExpressions.Count == 0) {
                return Clone(left1);
            }
            Expression right = Clone(remainingRightExpressions[0]);
            for (int i = 1; i < remainingRightExpressions.Count; i++) {
                // Leftovers are joined again with the reversed operator, the same one the right
                // group used.
                right = OptimizeHelper.CreateLogicalOperation(right, Simplifier.GetReversed(rootOpType), Clone(remainingRightExpressions[i]));
            }

            left2 = OptimizeHelper.CreateLogicalOperation(Clone(left2), rootOpType, right);
            return OptimizeHelper.CreateLogicalOperation(Clone(left1), Simplifier.GetReversed(rootOpType), left2);
        }
        /// <summary>
        /// Both operands must share one simplifiable operator that differs from the root's. The
        /// left operand must collect to exactly two terms and the right to at least two.
        /// </summary>
        private bool PreparePattern2(Expression left, Expression right, BinaryOperatorType rootType, out List<Expression> leftExpressions, out List<Expression> rightExpressions) {
            leftExpressions = new List<Expression>();
            rightExpressions = new List<Expression>();

            BinaryOperatorType leftOpType = GetBinaryOperatorType(left);
            BinaryOperatorType rightOpType = GetBinaryOperatorType(right);
            if (!CanSimplify(leftOpType))
                return false;
            if (!CanSimplify(rightOpType) || rightOpType == rootType)
                return false;
            if (leftOpType != rightOpType)
                return false;

            CollectExpressions(left, leftExpressions, BinaryOperatorType.Undefined);
            if (leftExpressions.Count != 2)
                return false;
            CollectExpressions(right, rightExpressions, BinaryOperatorType.Undefined);
            if (rightExpressions.Count < 2)
                return false;

            return true;
        }
        private bool ReplacePattern2(Expression expression, List<Expression> expressions, BinaryOperatorType rootOpType) {
            if (expressions.Count < 2)
                return false;
            for (int i = 0; i < expressions.Count; i++) {
                for (int j = 0; j < expressions.Count; j++) {
                    if (i == j)
                        continue;
                    Expression left = expressions[i];
                    Expression right = expressions[j];
                    List<Expression> leftExpressions, rightExpressions;
                    if (!PreparePattern2(left, right, rootOpType, out leftExpressions, out rightExpressions))
                        continue;

                    Expression left1 = leftExpressions[0];
                    Expression left2 = leftExpressions[1];
                    bool reversedFound;
                    // One left term must match as a duplicate and the other as a reversed
                    // counterpart. For example, left x & y against right x & !y & r matches x
                    // directly and y through !y.
                    Expression firstAssotiation = FindFirstAssotiation(left1, rightExpressions, out reversedFound);
                    if (firstAssotiation == null)
                        continue;
                    Expression secondAssotiation = FindSecondAssotiation(left2, rightExpressions, reversedFound);
                    if (secondAssotiation == null)
                        continue;

                    // The two matched terms are taken out so that only the unmatched terms feed
                    // the rebuild; in the example, [x, !y, r] leaves [r].
                    rightExpressions.Remove(firstAssotiation);
                    rightExpressions.Remove(secondAssotiation);
                    // After the swap, left1 is always the duplicated term and left2 the reversed
                    // one. BuildExpressionForReplace needs this order because it puts left1 as the
                    // outer factor.
                    if (reversedFound) {
                        Expression swap = left1;
                        left1 = left2;
                        left2 = swap;
                    }
                    // Continuing the example under root |, (x & y) | (x & !y & r) becomes x & (y |
                    // r).
                    Expression newExpression = BuildExpressionForReplace(left1, left2, rightExpressions, rootOpType);

                    // The right term is replaced by the rebuilt one and the left term is dropped;
                    // a failed replace throws rather than returning false.
                    if (Simplifier.Replace(right.Parent, right, newExpression)) {
                        if (!ExcludeExpression(left))
                            LogicalExpressionSimplifier.ThrowAboutExclude();
                        return true;
                    }
                    LogicalExpressionSimplifier.ThrowAboutReplace();
                }
            }
            return false;
        }
        #endregion
        /// <summary>
        /// Only roots whose operator passes CanSimplify are examined, and the operand list
        /// collected here is shared by both patterns.
        /// </summary>
        public override bool Apply(Expression expression) {
            BinaryOperatorType expressionOpType = GetBinaryOperatorType(expression);
            if (!CanSimplify(expressionOpType))
                return false;

            List<Expression> expressions = new List<Expression>();
            CollectExpressions(expression, expressions, BinaryOperatorType.Undefined);

            if (ReplacePattern1(expressions, expressionOpType))
                return true;

            if (ReplacePattern2(expression, expressions, expressionOpType))
                return true;

            return false;
        }
    }
}
