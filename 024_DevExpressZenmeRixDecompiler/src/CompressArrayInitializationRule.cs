/*
 * Turns a local array declaration whose creation has one constant size, and which is directly
 * followed by element assignments whose number equals that size, into a declaration with an array
 * initializer holding the assigned values. ProcessLocals filters the variables in the cache,
 * GetArrayInitializerAssignments collects the run of assignments that follow the declaration,
 * IntroduceArrayInitializer copies their right-hand sides into the creation expression, and
 * UpdateReferences then deletes those statements and drops their references from the cache. For
 * example, a two-element array created with size 2 and then given x and y in two following
 * statements becomes one declaration initialized with {x, y}.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.ZenmeRix.Decompiler
{
    public class CompressArrayInitializationRule : LocalsNormalizationRule
    {
        /// <summary>
        /// Walks the variable's references in list order and keeps each one whose parent is an
        /// indexer forming the left side of an assignment statement. The run stops at the first
        /// reference that fails any test, so the result is the longest unbroken prefix of
        /// qualifying references, possibly empty.
        /// </summary>
        private List<IAssignmentStatement> GetArrayInitializerAssignments(IVariableDeclarationStatement varDeclaration, List<IElement> referencesList)
        {
            IElement prev = varDeclaration;
            List<IAssignmentStatement> assignments = new List<IAssignmentStatement>();
            for (int i = 0; i < referencesList.Count; i++)
            {
                IIndexerExpression indexer = referencesList[i].Parent as IIndexerExpression;
                if (indexer == null)
                    break;
                IAssignmentStatement assignmentStatement = indexer.Parent as IAssignmentStatement;
                if (assignmentStatement == null)
                    break;
                // The next-sibling test starts from the declaration itself, so only assignments
                // that directly follow it, with no statement in between, can join the run; a
                // reference used anywhere else ends the run.
                if (assignmentStatement.LeftSide != indexer || prev.NextSibling != assignmentStatement)
                    break;
                prev = assignmentStatement;
                assignments.Add(assignmentStatement);
            }
            return assignments;
        }

        /// <summary>
        /// Builds the initializer from clones of each assignment's right-hand side, in statement
        /// order, and sets it on the creation expression, which must be the concrete
        /// ArrayCreateExpression for the cast to succeed. The original statements are still in the
        /// tree at this point, which is why copies are used.
        /// </summary>
        private void IntroduceArrayInitializer(IVariableDeclarationStatement varDeclaration, IArrayCreateExpression arrayCreate, List<IAssignmentStatement> arrayInitializerAssignments)
        {
            ExpressionCollection initExpressionCollection = new ExpressionCollection();

            for (int i = 0; i < arrayInitializerAssignments.Count; i++)
            {
                Expression initExpression = Normalizer.CloneElement(arrayInitializerAssignments[i].Expression) as Expression;
                if (initExpression != null)
                    initExpressionCollection.Add(initExpression);
            }
            ArrayInitializerExpression initExpr = new ArrayInitializerExpression(initExpressionCollection);
            ((arrayCreate as ArrayCreateExpression).Initializer) = initExpr;
        }

        /// <summary>
        /// Runs after IntroduceArrayInitializer: each collected statement is removed from the tree,
        /// and the indexer's source, which is the variable reference the cache tracks, is
        /// unregistered from the declaration so the cache matches the rewritten code.
        /// </summary>
        private void UpdateReferences(List<IAssignmentStatement> arrayInitializerAssignments, IVariableDeclarationStatement varDeclaration, VariablesCache variablesCache)
        {
            for (int i = 0; i < arrayInitializerAssignments.Count; i++)
            {
                IAssignmentStatement assignmentStatement = arrayInitializerAssignments[i];
                IIndexerExpression left = assignmentStatement.LeftSide as IIndexerExpression;
                IExpression right = left.Source;
                NormalizationUtils.RemoveChildElement(assignmentStatement);
                variablesCache.RemoveReference(varDeclaration, right);
            }
        }

        /// <summary>
        /// Handles each cached local separately; a variable is rewritten only when every check
        /// below passes, and any failure simply moves on to the next one.
        /// </summary>
        protected override void ProcessLocals(IElement element, VariablesCache variablesCache)
        {
            // Looping over a copied list means the loop does not enumerate the cache while
            // UpdateReferences is changing it.
            List<IBaseVariable> variablesList = NormalizationUtils.ConvertToList<IBaseVariable>(variablesCache);
            List<IAssignmentStatement> assignments;

            foreach (IBaseVariable baseVariable in variablesList)
            {
                if (NormalizationUtils.IsDetailDeclaration(baseVariable))
                    continue;
                IVariableDeclarationStatement varDecl = baseVariable as IVariableDeclarationStatement;

                if (!varDecl.Type.IsArrayType)
                    continue;

                IArrayCreateExpression arrayCreateExpression = varDecl.Expression as IArrayCreateExpression;

                if (arrayCreateExpression == null)
                    continue;

                // Only a single size that is a literal value can be compared with the number of
                // assignments, so multi-dimensional or computed sizes are left alone.
                IExpressionCollection dimensions = arrayCreateExpression.Dimensions;
                if (dimensions == null || dimensions.Count != 1)
                    continue;

                IPrimitiveExpression primitiveDimension = dimensions[0] as IPrimitiveExpression;
                if (primitiveDimension == null)
                    continue;

                IEnumerable<IElement> references = variablesCache.GetReferences(baseVariable);
                List<IElement> referencesList = NormalizationUtils.ConvertToList<IElement>(references);
                if (references == null || referencesList.Count == 0)
                    continue;

                assignments = GetArrayInitializerAssignments(varDecl, referencesList);
                if (assignments == null || assignments.Count == 0)
                    continue;

                object sizeValue = primitiveDimension.PrimitiveValue;
                // The literal size must be an int equal to the assignment count: with new T[3] and
                // two following assignments, the rewrite would shrink the array to two elements,
                // so it is skipped.
                if (!(sizeValue is int) || (int)sizeValue != assignments.Count)
                    continue;

                IntroduceArrayInitializer(varDecl, arrayCreateExpression, assignments);
                UpdateReferences(assignments, varDecl, variablesCache);
            }
        }
    }

    /// <summary>
    /// Maps each variable to a list of expressions and adds no members of its own.
    /// </summary>
    public class VariableReferences : Dictionary<Variable, ExpressionList>
    {
    }

}
