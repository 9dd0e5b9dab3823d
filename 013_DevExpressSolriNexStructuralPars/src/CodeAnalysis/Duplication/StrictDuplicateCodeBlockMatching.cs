/*
 * Decides whether two code trees are structural duplicates by walking them in parallel.
 * Non-expression elements must share element type, name where names apply, and assignment
 * operator, and then their filtered children are compared pairwise. Expressions follow looser
 * rules for literals, and order-independent binary operators may swap sides. Match wraps the
 * verdict in a DuplicateCodeBlockMatchingResult.
 */
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class StrictDuplicateCodeBlockMatching : IDuplicateCodeBlockMatchingStrategy {
        ISourceTreeResolver _Resolver;
        public StrictDuplicateCodeBlockMatching() : this(null) { }
        public StrictDuplicateCodeBlockMatching(ISourceTreeResolver resolver) {
            _Resolver = resolver;
        }
        /// <summary>
        /// Only references, members and variables have their names compared.
        /// </summary>
        bool CanCheckElementName(IElement element) {
            if (element == null) return false;
            return element is IReferenceExpression || element is IMemberElement || element is IBaseVariable;
        }
        /// <summary>
        /// Expression kinds are not compared in the final branch, so any two expressions whose
        /// children match pairwise count as identical.
        /// </summary>
        bool CheckForIdenticalExpressions(IExpression first, IExpression second) {
            if (first == null || second == null) return false;

            IPrimitiveExpression primFirst = first as IPrimitiveExpression;
            if (primFirst != null) return CheckPrimitiveExpressions(primFirst, second);
            IPrimitiveExpression primSecond = second as IPrimitiveExpression;
            if (primSecond != null) return CheckPrimitiveExpressions(primSecond, first);
            IBinaryOperatorExpression firstBinary = first as IBinaryOperatorExpression;
            if (firstBinary != null) return CheckBinaryOperatorExpressions(firstBinary, second as IBinaryOperatorExpression);
            
            // For two qualified element references, or two method references, the flag is false,
            // and CheckFullMatch then returns true for any two non-null child collections without
            // comparing them.
            bool mustCheckExactElementsCount = !(first is IQualifiedElementReferenceExpression &&
                                                 second is IQualifiedElementReferenceExpression) &&
                                               !(first is IMethodReferenceExpression &&
                                                 second is IMethodReferenceExpression);

            if (CheckFullMatch(first.Children, second.Children, mustCheckExactElementsCount))
                return true;

            return false;
        }

        /// <summary>
        /// Returns false when no resolver is present. Otherwise it resolves both expressions' types
        /// and asks TypeComparer whether they are equal.
        /// </summary>
        bool CheckExpressionTypes(IExpression first, IExpression second) {
            if (_Resolver == null) return false;
            IElement firstType = _Resolver.ResolveExpression(first);
            IElement secondType = _Resolver.ResolveExpression(second);
			return TypeComparer.TypesAreEqual(_Resolver, firstType, secondType);
        }
        /// <summary>
        /// Literal values are not compared: 1 and 2 match when both have the same primitive type,
        /// and a literal also matches any IElementReferenceExpression.
        /// </summary>
        bool CheckPrimitiveExpressions(IPrimitiveExpression first, IExpression second) {
            if (first == null) return false;
            IPrimitiveExpression primSecond = second as IPrimitiveExpression;
            if (primSecond != null)
                return first.PrimitiveType == primSecond.PrimitiveType;
            return second is IElementReferenceExpression;
        }
		
        /// <summary>
        /// These operators are treated as order-independent, so a | b matches b | a.
        /// </summary>
        bool CanChangeOrderOfLeftAndRightSide(BinaryOperatorType operatorType) {
            return (operatorType == BinaryOperatorType.Add) ||
                    (operatorType == BinaryOperatorType.LogicalOr) ||
                    (operatorType == BinaryOperatorType.BitwiseAnd) ||
                    (operatorType == BinaryOperatorType.ExclusiveOr) ||
                    (operatorType == BinaryOperatorType.BitwiseOr);
        }
        bool CheckLeftSideAndRightSideMatch(IBinaryOperatorExpression first, IBinaryOperatorExpression second) {
            if (first == null || second == null) return false;
            return CheckFullMatch(first.LeftSide, second.LeftSide) && CheckFullMatch(first.RightSide, second.RightSide);
        }
        bool CheckLeftSideAndRightSideMatchInChangedOrder(IBinaryOperatorExpression first, IBinaryOperatorExpression second) {
            if (first == null || second == null) return false;
            return CheckFullMatch(first.LeftSide, second.RightSide) && CheckFullMatch(first.RightSide, second.LeftSide);
        }
        bool CheckBinaryOperatorExpressions(IBinaryOperatorExpression first, IBinaryOperatorExpression second) {
            if (first == null || second == null) return false;
            // Sides may be swapped only when both expressions use the same one of those operators.
            // Every other pair falls back to comparing children in order.
            if (first.BinaryOperator == second.BinaryOperator && CanChangeOrderOfLeftAndRightSide(first.BinaryOperator))
                return CheckLeftSideAndRightSideMatch(first, second) || CheckLeftSideAndRightSideMatchInChangedOrder(first, second);
            return CheckFullMatch(first.Children, second.Children);
        }
        /// <summary>
        /// Collections must have equal counts and match element by element at the same index, and a
        /// null collection never matches.
        /// </summary>
        public bool CheckFullMatch(IElementCollection firstElementNodes, IElementCollection secondElementNodes, bool checkNodesCount) {
            if (firstElementNodes == null || secondElementNodes == null) return false;
            if (!checkNodesCount) return true;
            if (firstElementNodes.Count != secondElementNodes.Count) return false;
            int count = firstElementNodes.Count;
            for (int i = 0; i < count; i++) {
                if (!CheckFullMatch(firstElementNodes[i], secondElementNodes[i]))
                    return false;
            }
            return true;
        }
        public bool CheckFullMatch(IElementCollection firstElementNodes, IElementCollection secondElementNodes) {
            return CheckFullMatch(firstElementNodes, secondElementNodes, true);
        }
        public bool CheckFullMatch(IElement firstElement, IElement secondElement) {
            if (firstElement == null || secondElement == null) return false;
            IExpression expFirst = firstElement as IExpression;
            // An expression is only ever compared with an expression. If the second element is not
            // one, the cast yields null and the match fails.
            if (expFirst != null) return CheckForIdenticalExpressions(expFirst, secondElement as IExpression);
            // For non-expressions, the element type must agree before names, assignment operators
            // and children are checked.
            if (firstElement.ElementType != secondElement.ElementType) return false;
            // Names go through ParentLayer.GetName before comparison, so only its result has to
            // agree.
            if (CanCheckElementName(firstElement))
                if (ParentLayer.GetName(firstElement.Name) != ParentLayer.GetName(secondElement.Name))
					return false;
            if (IsDistinctAssignments(firstElement as IAssignmentStatement, secondElement as IAssignmentStatement))
				return false;

			// Children are filtered by DuplicateCodeVector.GetChildren before the pairwise
			// comparison, which recurses back into this method.
			if (!CheckFullMatch(DuplicateCodeVector.GetChildren(firstElement.Children, false), DuplicateCodeVector.GetChildren(secondElement.Children, false)))
                return false;
            return true;
        }
		/// <summary>
		/// True only when both elements are assignments with different operators, such as x += 1
		/// against x -= 1. A null on either side is not distinct.
		/// </summary>
		private bool IsDistinctAssignments(IAssignmentStatement firstStatement, IAssignmentStatement secondStatement)
		{
			if (firstStatement == null || secondStatement == null) return false;

			if (firstStatement.AssignmentOperator != secondStatement.AssignmentOperator)
				return true;

			return false;
		}
		public DuplicateCodeBlockMatchingResult Match(IElement first, IElement second) {
            return new DuplicateCodeBlockMatchingResult() { FullMatch = CheckFullMatch(first, second) };
        }
        public DuplicateCodeBlockMatchingResult Match(IElementCollection first, IElementCollection second) {
            return new DuplicateCodeBlockMatchingResult() { FullMatch = CheckFullMatch(first, second) };
        }
    }
}
