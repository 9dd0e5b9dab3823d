/*
 * Converts each explicitly declared local that has an initializer or an iteration expression into
 * an ImplicitVariable of the same name holding a clone of the initializer, so int a = 0 becomes an
 * implicit declaration of a with value 0. ProcessLocals visits a snapshot of the cache.
 * ProcessLocal first detaches the variable from any multi-variable declaration list, then builds
 * the replacement. It updates the cache, Normalizer.Context and the variable mapping before
 * swapping the node into the tree.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
    public class MakeImplicitNormalizationRule : LocalsNormalizationRule {
        //int a = 0, b = c  => int a = 0
        private void RemoveFormDeclarationListIfNeeded(IVariableDeclarationStatement localDeclaration) {
            // Unlinks the variable from its neighbours and joins them to each other, so the
            // remaining list stays connected.
            Variable variableDeclaration = localDeclaration as Variable;
            if (variableDeclaration == null || !variableDeclaration.IsInDeclarationList)
                return;
            Variable previousVariable = variableDeclaration.PreviousVariable;
            Variable nextVariable = variableDeclaration.NextVariable;
            if (previousVariable != null)
                previousVariable.SetNextVariable(nextVariable);
            if (nextVariable != null)
                nextVariable.SetPreviousVariable(previousVariable);
            variableDeclaration.SetPreviousVariable(null);
            variableDeclaration.SetNextVariable(null);
        }
        private void ProcessLocal(IBaseVariable variable, VariablesCache variablesCache) {
            IVariableDeclarationStatement local = variable as IVariableDeclarationStatement;
            // Locals that are already implicit, or that are not declaration statements, are left
            // unchanged.
            if (local == null || local is IImplicitVariable)
                return;
            IExpression expression = local.Expression;
            bool hasIterationExpression = local.HasIterationExpression;
            // A local with neither an initializer nor an iteration expression has nothing to carry
            // over.
            if (expression == null && !hasIterationExpression)
                return;
            RemoveFormDeclarationListIfNeeded(local);
            Expression expr = null;
            // Iteration-expression locals keep a null expression; for the others a failed
            // conversion of the clone aborts the change.
            if (!hasIterationExpression) {
                IExpression clone = Normalizer.CloneElement(expression) as IExpression;
                expr = NormalizationUtils.ConvertToLanguageElement(clone) as Expression;
                if (expr == null)
                    return;
            }
            ImplicitVariable result = new ImplicitVariable(local.Name, expr);
            if (result == null)
                return;
            // Copying the name range keeps the new declaration at the same source position.
            result.SetNameRange(variable.FirstNameRange.ToSourceRange());
            IImplicitVariable implicitLocal = NormalizationUtils.ReduceToCommonType(variable, (IElement)result) as IImplicitVariable;
            if (variablesCache != null) {
                // References that the cache held for the old initializer are moved to the new
                // expression.
                variablesCache.ReplaceReferences(expression, implicitLocal.Expression);
                //We need this, because we need to tell the resolver that the expression was associate with the local variable before, and now it was replaced with the implicit variable.
                variablesCache.ReplaceDeclaration(local, implicitLocal);
            }
            if (Normalizer.Context != null) {
                Normalizer.Context.ReplaceInlinedExpression(expression, implicitLocal.Expression);
                NormalizationElementMapping mapping = Normalizer.Context.GetVariableMapping();
                if (mapping != null) {
                    mapping.ReplaceNormalization(variable, implicitLocal as IElement);
                }
            }

            // The tree is edited last, after the cache, context and mapping already point at the
            // new node.
            NormalizationUtils.ReplaceChildElement(variable, implicitLocal);
        }
        protected override void ProcessLocals(IElement element, VariablesCache variablesCache) {
            // A snapshot of the cache is taken because ProcessLocal replaces declarations inside
            // it.
            List<IBaseVariable> locals = NormalizationUtils.ConvertToList<IBaseVariable>(variablesCache);
            for (int i = 0, count = locals.Count; i < count; i++) {
                IBaseVariable local = locals[i];
                ProcessLocal(local, variablesCache);
            }
        }
    }
}
