/*
 * Rewrites a local declared with an object creation and followed directly by assignments to that
 * object's members into a creation with an object initializer, then removes those assignments.
 * ProcessLocals walks each variable in the cache, GetConstructorInitializerAssignments collects
 * the unbroken run of qualifying assignments, IntroduceConstructorInitializer builds the
 * initializer, and UpdateReferences deletes the statements and drops their references from the
 * cache. For example, p = new P(); p.X = 1; p.Y = 2; becomes p = new P() { X = 1, Y = 2 }.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.ZenmeRix.Decompiler {
    public class CompressObjectInitializationRule : LocalsNormalizationRule {
        /// <summary>
        /// Walks the references in list order, starting from the declaration. It stops at the first
        /// reference that is not the qualifier of a member access such as p.X, whose member access
        /// is not the left side of an assignment statement, whose statement is not the one directly
        /// after the previously accepted one, or whose assignment mentions the variable again, as
        /// in p.X = p.Y. The accepted prefix is returned and may be empty.
        /// </summary>
        private List<IAssignmentStatement> GetConstructorInitializerAssignments(IVariableDeclarationStatement varDeclaration, List<IElement> referencesList) {
            IElement previousStatement = varDeclaration as IElement;
            List<IAssignmentStatement> result = new List<IAssignmentStatement>();
            for (int i = 0; i < referencesList.Count; i++) {
                IQualifiedElementReferenceExpression qualifiedReference = referencesList[i].Parent as IQualifiedElementReferenceExpression;
                if (qualifiedReference == null)
                    break;
                IAssignmentStatement assignmentStatement = qualifiedReference.Parent as IAssignmentStatement;
                if (assignmentStatement == null || assignmentStatement.LeftSide != qualifiedReference ||
                    previousStatement.NextSibling != assignmentStatement ||
                    ContainsOtherReference(assignmentStatement as IElement, referencesList, referencesList[i]))
                    break;
                previousStatement = assignmentStatement;
                result.Add(assignmentStatement);
            }
            return result;
        }
        /// <summary>
        /// Returns true when any reference other than skip is parented by container; this keeps an
        /// assignment that also reads the same variable out of the initializer.
        /// </summary>
        private static bool ContainsOtherReference(IElement container, List<IElement> referencesList, IElement skip) {
            foreach (IElement reference in referencesList)
                if (reference != skip && reference.IsParentedBy(container))
                    return true;
            return false;
        }
        /// <summary>
        /// Each assignment becomes a member initializer named after its left-hand member. The value
        /// is a clone of the right side, so the initializer does not hold the expression of a
        /// statement that UpdateReferences then removes.
        /// </summary>
        private void IntroduceConstructorInitializer(IObjectCreationExpression objectCreate, List<IAssignmentStatement> constructorInitializerAssignments) {
            ExpressionCollection propertyInitializers = new ExpressionCollection();
            foreach (IAssignmentStatement statement in constructorInitializerAssignments) {
                Expression expression = Normalizer.CloneElement(statement.Expression) as Expression;
                string initializerName = statement.LeftSide.Name;
                MemberInitializerExpression memberInitializer = new MemberInitializerExpression(initializerName, expression);
                propertyInitializers.Add(memberInitializer);
            }
            ObjectInitializerExpression objectInitializer = new ObjectInitializerExpression();
            objectInitializer.AddInitializers(propertyInitializers);
            (objectCreate as ObjectCreationExpression).ObjectInitializer = objectInitializer;
        }
        /// <summary>
        /// Removes each collected assignment from the tree and unregisters its qualifier from the
        /// cache, so the cache no longer lists references inside the removed statements.
        /// </summary>
        private void UpdateReferences(List<IAssignmentStatement> arrayInitializerAssignments, IVariableDeclarationStatement varDeclaration, VariablesCache variablesCache) {
            for (int i = 0; i < arrayInitializerAssignments.Count; i++) {
                IAssignmentStatement statement = arrayInitializerAssignments[i];
                IQualifiedElementReferenceExpression qualifiedReference = statement.LeftSide as IQualifiedElementReferenceExpression;
                IExpression nameQualifier = qualifiedReference.NameQualifier;
                NormalizationUtils.RemoveChildElement(statement);
                variablesCache.RemoveReference(varDeclaration, nameQualifier);
            }
        }
        protected override void ProcessLocals(IElement element, VariablesCache variablesCache) {
            List<IBaseVariable> varList = NormalizationUtils.ConvertToList<IBaseVariable>(variablesCache);

            foreach (IBaseVariable varDeclarationCurrent in varList) {
                // Detail declarations are skipped, and only declaration statements whose initial
                // value is an object creation qualify.
                if (NormalizationUtils.IsDetailDeclaration(varDeclarationCurrent))
                    continue;
                IVariableDeclarationStatement varDeclaration = varDeclarationCurrent as IVariableDeclarationStatement;
                if (varDeclaration == null)
                    continue;
                IObjectCreationExpression objectCreate = varDeclaration.Expression as IObjectCreationExpression;
                if (objectCreate == null)
                    continue;
                #region Variable is used in assignment statements
                IEnumerable<IElement> references = variablesCache.GetReferences(varDeclarationCurrent);
                List<IElement> referencesList = NormalizationUtils.ConvertToList<IElement>(references);
                // A variable with no references has no assignments to fold.
                if (references == null || referencesList.Count == 0)
                    continue;
                List<IAssignmentStatement> constructorInitializerAssignments = GetConstructorInitializerAssignments(varDeclaration, referencesList);
                if (constructorInitializerAssignments == null || constructorInitializerAssignments.Count == 0)
                    continue;
                IntroduceConstructorInitializer(objectCreate, constructorInitializerAssignments);
                UpdateReferences(constructorInitializerAssignments, varDeclaration, variablesCache);
            }
            #endregion
        }
    }
}
