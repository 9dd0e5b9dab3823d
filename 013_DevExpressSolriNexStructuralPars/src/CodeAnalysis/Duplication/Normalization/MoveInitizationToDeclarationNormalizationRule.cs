/*
 * Merges a local declared without an initializer with the assignment that first references it, so
 * int a; a = x + 1; becomes int a = x + 1; and the assignment statement is removed. The merge
 * happens only when that assignment is a sibling of the declaration, has a value, and reads no
 * variable declared at or after the target declaration. A new InitializedVariable is built from
 * the declared type and a clone of the assigned value. The cache, Normalizer.Context and the
 * variable mapping are updated before the tree is edited.
 */
using System.Collections.Generic;
using DevExpress.ZenmeRix.Common;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
    public class MoveInitizationToDeclarationNormalizationRule : LocalsNormalizationRule {
        public MoveInitizationToDeclarationNormalizationRule() { }

        /// <summary>
        /// Collects every expression in the assigned value. Each element reference that the cache
        /// resolves to a declared variable is paired with that declaration.
        /// </summary>
        private List<Tuple<IElement, IBaseVariable>> GetUsedVariablesForExpressionTuple(VariablesCache cache, IExpression assignmentExpr) {
            List<Tuple<IElement, IBaseVariable>> result = new List<Tuple<IElement, IBaseVariable>>();
            IEnumerable<IElement> expressions = ElementCollector.Collect((IElement)assignmentExpr, new ElementTypeFilter(typeof(IExpression)));
            foreach (IExpression expression in expressions) {
                IElementReferenceExpression reference = expression as IElementReferenceExpression;
                if (reference != null) {
                    IBaseVariable local = cache.GetDeclaration(reference);
                    if (local != null) {
                        Tuple<IElement, IBaseVariable> newTuple = new Tuple<IElement, IBaseVariable>((IElement)expression, local);
                        result.Add(newTuple);
                    }
                }
            }
            return result;
        }
        /// <summary>
        /// Keeps only the declarations from those pairs; a variable read twice appears twice.
        /// </summary>
        private List<IBaseVariable> GetUsedVariablesForExpression(VariablesCache cache, IExpression assignmentExpr) {
            List<Tuple<IElement, IBaseVariable>> usedVariables = GetUsedVariablesForExpressionTuple(cache, assignmentExpr);
            List<IBaseVariable> result = new List<IBaseVariable>();
            foreach (Tuple<IElement, IBaseVariable> tuple in usedVariables) {
                result.Add(tuple.Value2);
            }
            return result;
        }
        /// <summary>
        /// Compares where each used variable's declaration ends with where the target declaration
        /// starts. For int b; int a; a = b; the move is allowed, but for int a; int b = 2; a = b;
        /// it is refused, because a = b moved into a's declaration would read b before b is
        /// declared.
        /// </summary>
        private bool CanMoveAssignment(VariablesCache cache, IBaseVariable variable, IExpression assignmentExpr) {
            List<IBaseVariable> usedVariables = GetUsedVariablesForExpression(cache, assignmentExpr);
            SourceRange variableRange = NormalizationUtils.GetLogicalRange(variable);
            foreach (IBaseVariable used in usedVariables) {
                SourcePoint refEnd = NormalizationUtils.GetLogicalRange(used).End;
                if (refEnd > variableRange.Start)
                    return false;
            }
            return true;
        }
        private void MoveInitializationToDeclaration(VariablesCache cache, IElement scope, IBaseVariable variable) {
            if (variable == null)
                return;
            IVariableDeclarationStatement varDeclaration = variable as IVariableDeclarationStatement;
            // A declaration that already has an initializer is skipped.
            if (varDeclaration == null || varDeclaration.Expression != null)
                return;
            IElement firstReference = Normalizer.GetFirstReference(scope, variable);
            if (firstReference == null)
                return;
            // The first reference must belong to an assignment accepted by
            // GetInitializationAssignment, and that assignment must share the declaration's
            // parent.
            IAssignmentStatement assignmentStatement = GetInitializationAssignment(firstReference);
            if (assignmentStatement == null)
                return;
            if (assignmentStatement.Parent != variable.Parent)
                return;
            IExpression assignmentExpr = assignmentStatement.Expression;
            if (assignmentExpr == null)
                return;
            if (!CanMoveAssignment(cache, variable, assignmentExpr))
                return;
            IElement clone = Normalizer.CloneElement(assignmentExpr);
            if (clone == null)
                return;
            Expression resultExpression = NormalizationUtils.ConvertToLanguageElement(clone) as Expression;
            // The type name comes from the declared Type reference. Failing that, it comes from
            // the MemberType string when no member type reference exists. Otherwise it stays
            // empty.
            string type = string.Empty;
            if (varDeclaration.Type == null) {
                Variable varImpl = varDeclaration as Variable;
                if (varImpl != null && varImpl.MemberTypeReference == null)
                    type = varImpl.MemberType;
            } else
                type = varDeclaration.Type.Name;
            InitializedVariable result = new InitializedVariable(type, variable.Name, resultExpression);
            // The ranges are copied from the old declaration so the merged one keeps its position.
            NormalizationUtils.SetRanges(result, variable);
            if (varDeclaration.Type != null) {
                // The type reference is cloned, never shared, because the old declaration's node
                // is discarded.
                IElement typeClone = Normalizer.CloneElement(varDeclaration.Type);
                if (typeClone != null) {
                    TypeReferenceExpression typeReference = NormalizationUtils.ConvertToLanguageElement(typeClone) as TypeReferenceExpression;
                    if (typeReference != null)
                        result.SetMemberTypeReference(typeReference);
                }
            }
            if (resultExpression != null)
                result.AddDetailNode(resultExpression);
            IElement normalization = NormalizationUtils.ReduceToCommonType(variable, result);
            IVariableDeclarationStatement resultDeclarationStatement = normalization as IVariableDeclarationStatement;
            // The left-side reference disappears with the assignment, so it is dropped from the
            // cache. References in the value move to the new declaration's expression.
            cache.RemoveReferences(assignmentStatement.LeftSide);
            cache.ReplaceReferences(assignmentStatement.Expression, resultDeclarationStatement.Expression);
            //We need this, because we need to tell the resolver that the expression was associate with the local variable before, and now it was replaced with the initialized variable.
            cache.ReplaceDeclaration(variable, resultDeclarationStatement);
            if (Normalizer.Context != null) {
                Normalizer.Context.ReplaceInlinedExpression(assignmentStatement.Expression, resultDeclarationStatement.Expression);
                NormalizationElementMapping mapping = Normalizer.Context.GetVariableMapping();
                if (mapping != null) {
                    mapping.ReplaceNormalization(variable, resultDeclarationStatement);
                }
            }
            // The declaration is replaced before the assignment statement is removed.
            NormalizationUtils.ReplaceChildElement(variable, normalization);
            NormalizationUtils.RemoveChildElement(assignmentStatement);
        }
        protected override void ProcessLocals(IElement element, VariablesCache cache) {
            // A snapshot of the variables is taken because declarations are replaced in the cache
            // during the loop. Detail declarations are skipped.
            List<IBaseVariable> variables = NormalizationUtils.ConvertToList<IBaseVariable>(cache);
            foreach (IBaseVariable variable in variables) {
                if (NormalizationUtils.IsDetailDeclaration(variable))
                    continue;
                MoveInitializationToDeclaration(cache, element, variable);
            }
        }
    }
}
