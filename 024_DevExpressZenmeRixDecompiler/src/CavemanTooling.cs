/*
 * Two locals normalization rules rewrite a parsed code tree in place, one local at a time, through
 * ProcessLocals overrides of LocalsNormalizationRule. The first collects every reference to a
 * local declaration and finds the nearest element that encloses them all. It then climbs from the
 * first reference to the statement directly under that element and moves the declaration to just
 * before it. The second looks for locals whose only uses are an initializer or assignments, each
 * directly followed by an if statement that tests the local, possibly negated. It replaces each
 * such condition with a copy of the assigned expression, then deletes the assignments and the
 * declaration. Both rules skip detail declarations and read references through a VariablesCache.
 */
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Common;
using DevExpress.ZenmeRix.Controls.Utilities;
using DevExpress.ZenmeRix.Controls.XtraEditors.Forms;
using DevExpress.ZenmeRix.Controls.XtraEditors;
using DevExpress.ZenmeRix.Controls.XtraEditors.Controls;
using DevExpress.SolriNex.Ext;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;
using DevExpress.ZenmeRix.Common;

namespace DevExpress.ZenmeRix.Decompiler
{
    #region MoveDeclarationNearReferenceNormalizationRule
    /// <summary>
    /// Moves each local declaration down to the statement that holds its first reference, inside
    /// the nearest common ancestor of all its references.
    /// </summary>
    public class MoveDeclarationNearReferenceNormalizationRule : LocalsNormalizationRule {
        public MoveDeclarationNearReferenceNormalizationRule() {
        }
        /// <summary>
        /// Collects every expression nested in the given one and keeps the element references whose
        /// first declaration is an IBaseVariable. Each such reference is paired with its variable,
        /// so a variable read twice appears twice.
        /// </summary>
        List<Tuple<IElement, IBaseVariable>> GetUsedVariablesForExpressionTuple(IExpression assignmentExpr) {
            List<Tuple<IElement, IBaseVariable>> result = new List<Tuple<IElement, IBaseVariable>>();
            IEnumerable<IElement> expressions = ElementCollector.Collect(assignmentExpr,
                new ElementTypeFilter(typeof(IExpression)));
            foreach (IExpression expression in expressions) {
                IElementReferenceExpression referenceExpression = expression as IElementReferenceExpression;
                if (referenceExpression != null) {
                    IBaseVariable referenceVariable = Normalizer.GetFirstDeclaration(referenceExpression) as IBaseVariable;
                    if (referenceVariable != null) {
                        Tuple<IElement, IBaseVariable> tuple = new Tuple<IElement, IBaseVariable>(expression, referenceVariable);
                        result.Add(tuple);
                    }
                }
            }
            return result;
        }
        /// <summary>
        /// Projects the pairs down to the variables alone, keeping their order and duplicates.
        /// </summary>
        List<IBaseVariable> GetUsedVariablesForExpression(IExpression assignmentExpr) {
            List<Tuple<IElement, IBaseVariable>> tupleList = GetUsedVariablesForExpressionTuple(assignmentExpr);
            List<IBaseVariable> list = new List<IBaseVariable>();
            foreach(Tuple<IElement, IBaseVariable> tuple in tupleList) {
                list.Add(tuple.Value2);
            } //foreach
            return list;
        }
        bool CanMoveAssignment(IBaseVariable variable, IExpression assignmentExpr) {
            List<IBaseVariable> usedVariables = GetUsedVariablesForExpression(assignmentExpr);
            SourceRange variableRange = NormalizationUtils.GetLogicalRange(variable);
            foreach (IBaseVariable usedVariable in usedVariables) {
                SourcePoint variableEnd = NormalizationUtils.GetLogicalRange(usedVariable).End;
                if (variableEnd > variableRange.Start)
                    return false;
            }
            return true;
        }
        /// <summary>
        /// Shifts the insertion anchor so the declaration lands before a whole construct rather
        /// than inside it. A TypeDeclarationExpression anchor gives way to its previous sibling,
        /// and an Else directly under an If makes that If the anchor while moving
        /// nearStatementParent up one level through the ref parameter. If either input is null, the
        /// anchor is returned unchanged.
        /// </summary>
        IElement CorrectNearStatement(IElement nearStatement, ref IElement nearStatementParent) {
            if (nearStatement == null || nearStatementParent == null)
                return nearStatement;
            if (nearStatement.ElementType == LanguageElementType.TypeDeclarationExpression)
                nearStatement = nearStatement.PreviousSibling;
            else {
                if (nearStatement.ElementType == LanguageElementType.Else &&
                    nearStatementParent.ElementType == LanguageElementType.If)
                {
                    nearStatement = nearStatementParent;
                    nearStatementParent = nearStatementParent.Parent;
                }
                else {
                    // For an if / else if / else chain, an anchor on either kind of clause steps
                    // back to the nearest earlier sibling that is neither clause.
                    while (nearStatement.ElementType == LanguageElementType.ElseClause ||
                        nearStatement.ElementType == LanguageElementType.ElseIfClause)
                        nearStatement = nearStatement.PreviousSibling;
                }
            }
            return nearStatement;
        }
        /// <summary>
        /// Relocates one declaration in three stages: find the nearest common ancestor of all
        /// reference parents, find the child of that ancestor holding the first reference, then
        /// detach the declaration and reinsert it at that child's index. Only
        /// IVariableDeclarationStatement variables that have a parent are considered, and every
        /// null or not-found check before the removal returns with the tree unchanged.
        /// </summary>
        void MoveDeclarationNearReference(VariablesCache cache, IElement scope, IBaseVariable variable) {
            if (variable == null)
                return;

            IVariableDeclarationStatement declaration = variable as IVariableDeclarationStatement;
            if (declaration == null)
                return;

            IElement variableParent = declaration.Parent;
            if (variableParent == null)
                return;

            // References come from the cache when one is supplied; otherwise they are searched for
            // within scope.
            IEnumerable<IElement> references = cache != null ? cache.GetReferences(declaration) : Normalizer.GetReferences(scope, declaration);
            if (references == null)
                return;

            // commonParent starts as the first reference's parent, and for each later reference it
            // climbs until it is that reference's parent or one of its ancestors. Example: if the
            // first two reference parents are block A and a block B nested in A, commonParent
            // stays A; a third reference in a sibling block C under the method body raises it to
            // the body.
            IElement commonParent = null;
            foreach (IElement reference in references) {
                // A single null entry abandons the whole move.
                if (reference == null)
                    return;
                if (commonParent == null)
                    commonParent = reference.Parent;
                else {
                    while (commonParent != null) {
                        IElement parent = reference.Parent;
                        while (parent != null) {
                            if (parent == commonParent)
                                break;
                            parent = parent.Parent;
                        }
                        // No ancestor of this reference matched, so commonParent climbs one level
                        // and the ancestor walk restarts from the reference.
                        if (parent == null)
                            commonParent = commonParent.Parent;
                        else
                            break;
                    }
                }
            } //foreach
            // An empty reference list never sets commonParent, so it ends here just like
            // references that share no ancestor.
            if (commonParent == null)
                return;

            // The anchor is based on the first reference reported by Normalizer within scope, not
            // on the loop above.
            IElement firstReference = Normalizer.GetFirstReference(scope, variable);
            if (firstReference == null)
                return;

            // The climb stops at the direct child of commonParent that contains the first
            // reference. For a reference inside the body statement `x = v + 1;`, that child is the
            // statement itself.
            IElement currentParentReference = firstReference;
            {
                IElement parent = currentParentReference.Parent;
                while (parent != null) {
                    if (parent == commonParent)
                        break;
                    currentParentReference = parent;
                    parent = currentParentReference.Parent;
                }
                // The first reference was not under commonParent, so there is no anchor.
                if (parent == null)
                    return;
                IElementCollection codeChildren = parent.CodeChildren;
                // A child missing from the parent's CodeChildren is no insertion point, so the
                // anchor becomes commonParent itself and the parent becomes commonParent's own
                // parent.
                if (codeChildren == null || !codeChildren.Contains(currentParentReference)) {
                    currentParentReference = parent;
                    parent = currentParentReference.Parent;
                    if (parent == null)
                        return;
                }
                currentParentReference = CorrectNearStatement(currentParentReference, ref parent);
                // CodeChildren is read again because CorrectNearStatement may have moved parent up
                // a level.
                codeChildren = parent.CodeChildren;
                // The declaration is still in place at this point. If the anchor is not a
                // code child of parent, returning here leaves the declaration where it was.
                if (codeChildren == null || !codeChildren.Contains(currentParentReference) || currentParentReference == declaration) {
                    return;
                }
                // Insertion needs an IElementModifier parent; without one the method stops before
                // detaching anything.
                IElementModifier modifier = parent as IElementModifier;
                {
                    if (modifier == null)
                        return;
                    NormalizationUtils.RemoveChildElement(declaration);
                    // The index is taken after removal because removing the declaration from the
                    // same parent shifts later children down. With the declaration at index 1 and
                    // the anchor at 4, the anchor moves to 3, and inserting there puts the
                    // declaration directly before the anchor.
                    codeChildren = parent.CodeChildren;
                    int position = codeChildren.IndexOf(currentParentReference);
                    if (modifier == null || position < 0) {
                        return;
                    }
                    modifier.InsertChild(position, declaration);
                }
            }
        }
        /// <summary>
        /// Converts the cache's variables to a list and moves each non-detail declaration in turn;
        /// a null or empty list ends at once. Each move receives the same cache, so its references
        /// come from the cache rather than from a search.
        /// </summary>
        protected override void ProcessLocals(IElement element, VariablesCache cache) {
            List<IBaseVariable> cachedVariables = NormalizationUtils.ConvertToList<IBaseVariable>(cache);
            if (cachedVariables == null || cachedVariables.Count == 0) {
                return;
            }
            for (int i = 0; i < cachedVariables.Count; i++) {
                IBaseVariable variable = cachedVariables[i];
                if (!NormalizationUtils.IsDetailDeclaration(variable))
                    MoveDeclarationNearReference(cache, element, variable);
            }
        }
    }
    #endregion //MoveDeclarationNearReferenceNormalizationRule
    #region InlineIfConditonsNormalizationRule
    /// <summary>
    /// Folds a local into the if statements that test it. For example, `var ok = Check(); if (!ok)
    /// {...}` becomes an if on the inverted copy of `Check()`, and the declaration is removed.
    /// </summary>
    public class InlineIfConditonsNormalizationRule : LocalsNormalizationRule {
        public InlineIfConditonsNormalizationRule() {
        }
        /// <summary>
        /// True when the element is in an assignment, an assignment expression, a unary operator or
        /// an argument direction expression; null gives false.
        /// </summary>
        bool CheckModification(IElement element) {
            return element != null && (InAssignment(element) || InAssignmentExpression(element) ||
                InUnaryOperator(element) || InArgumentDirectionExpression(element));
        }
        /// <summary>
        /// Lists the wrappers through which a write still reaches the variable: parentheses, or a
        /// member access or indexer whose Source is the current element. For `(v).x = 1` the walk
        /// in GetsNewValue climbs from `v` through the parentheses to `(v).x` before testing for
        /// the assignment.
        /// </summary>
        bool ReferenceParentIsValid(IElement reference, IElement parent) {
            bool result = parent is IElementReferenceExpression && ((IElementReferenceExpression)parent).Source == reference; //a.b
            result |= parent is IParenthesizedExpression; //(a)
            result |= parent is IIndexerExpression && ((IIndexerExpression)parent).Source == reference; //a[]
            return result;
        }
        /// <summary>
        /// Climbs from a reference toward the enclosing member and tests each level with
        /// CheckModification, continuing only through wrappers that ReferenceParentIsValid accepts.
        /// Any other parent, or reaching a member element, gives false. A reference with a non-null
        /// Source, such as `a.v`, is never counted as a write.
        /// </summary>
        bool GetsNewValue(IElementReferenceExpression element) {
            if (element == null)
                return false;
            if (element is IWithSource && ((IWithSource)element).Source != null)
                return false;
            IElement parent = element;
            while (parent != null && !(parent is IMemberElement)) {
                if (CheckModification(parent))
                    return true;
                IElement grandParent = parent.Parent;
                if (ReferenceParentIsValid(parent, grandParent))
                    parent = grandParent;
                else
                    return false;
            }
            return false;
        }
        /// <summary>
        /// Returns the first reference, in enumeration order, that GetsNewValue counts as a write,
        /// or null. A non-reference element fails the cast and counts as no write.
        /// </summary>
        IElement GetFirstModification(IEnumerable<IElement> references) {
            foreach (IElement reference in references) {
                if (GetsNewValue(reference as IElementReferenceExpression))
                    return reference;
            }
            return null;
        }
        /// <summary>
        /// Finds the variable behind reference and scans its cached references for the first one
        /// that does not start before reference and is a write; reference itself qualifies when it
        /// is a write. Returns null when there is no variable, the cache has no scope, or no such
        /// write exists.
        /// </summary>
        IElement GetNearestModificationForReference(VariablesCache cache, IElementReferenceExpression reference) {
            IBaseVariable variable = Normalizer.GetFirstDeclaration(reference) as IBaseVariable;
            if (variable == null)
                return null;
            IElement scope = cache.Scope;
            if (scope == null)
                return null;
            IEnumerable<IElement> references = cache.GetReferences(variable);
            foreach (IElement refElement in references) {
                IElementReferenceExpression refReference = refElement as IElementReferenceExpression;
                TextPoint refReferenceStart = reference.FirstNameRange.Start;
                if (refReference != null && !((SourceRange)refReference.FirstRange).StartsBefore(refReferenceStart.Line, refReferenceStart.Offset) 
                    && GetsNewValue(refReference)
                    ) {
                    return refReference;
                }
            }
            return null;
        }
        /// <summary>
        /// True for a primitive, or for an expression whose collected nested expressions are all
        /// primitives; null gives false.
        /// </summary>
        bool ContainsOnlyPrimitives(IExpression expr) {
            if (expr == null)
                return false;
            if (expr is IPrimitiveExpression)
                return true;
            ElementTypeFilter filter = new ElementTypeFilter(typeof(IExpression));
            IEnumerable<IElement> exprs = ElementCollector.Collect(expr, filter);
            foreach (IExpression child in exprs) {
                if (!(child is IPrimitiveExpression))
                    return false;
            }
            return true;
        }
        IElement GetNearestModificationInExpression(VariablesCache cache, IExpression expr) {
            IElement result = null;
            if (expr == null || ContainsOnlyPrimitives(expr))
                return result;
            ElementTypeFilter filter = new ElementTypeFilter(typeof(IElementReferenceExpression));
            IEnumerable references = ElementCollector.Collect(expr, filter);
            foreach (IElementReferenceExpression reference in references) {
                IElement referenceResult = GetNearestModificationForReference(cache, reference);
                if (referenceResult != null) {
                    if (result == null || StartsBefore(referenceResult, result))
                        result = referenceResult;
                }
            }
            return result;
        }
        /// <summary>
        /// StartsBefore, StartsAfter and EndsBefore each compare the first element's FirstNameRange
        /// with the start point of the second's FirstNameRange, and return false if either element
        /// is null.
        /// </summary>
        bool StartsBefore(IElement first, IElement second) {
            if (first == null || second == null)
                return false;
            TextPoint startPoint = second.FirstNameRange.Start;
            return ((SourceRange)first.FirstNameRange).StartsBefore(startPoint.Line, startPoint.Offset);
        }
        bool StartsAfter(IElement first, IElement second) {
            if (first == null || second == null)
                return false;
            TextPoint startPoint = second.FirstNameRange.Start;
            return ((SourceRange)first.FirstNameRange).StartsAfter(startPoint.Line, startPoint.Offset);
        }
        bool EndsBefore(IElement first, IElement second) {
            if (first == null || second == null)
                return false;
            TextPoint startPoint = second.FirstNameRange.Start;
            return ((SourceRange)first.FirstNameRange).EndsBefore(startPoint.Line, startPoint.Offset);
        }
        /// <summary>
        /// Collects references that start after the declaration and end before target. If
        /// GetParentLoopAfterDeclaration returns an element, that element replaces target as the
        /// end point. A target that starts before the declaration yields an empty list, and the
        /// scan stops at the first reference that starts after target.
        /// </summary>
        IEnumerable<IElement> GetReferencesBeforeTarget(IBaseVariable declaration, IElement target, IEnumerable<IElement> references) {
            List<IElement> result = new List<IElement>();
            if (target == null)
                return result;
            IElement parentLoop = GetParentLoopAfterDeclaration(target, declaration);
            if (parentLoop != null)
                target = parentLoop;
            if (StartsBefore(target, declaration))
                return result;
            foreach (IElement reference in references) {
                if (StartsAfter(reference, declaration) && EndsBefore(reference, target))
                    result.Add(reference);
                if (StartsAfter(reference, target))
                    break;
            }
            return result;
        }
        /// <summary>
        /// Replaces each reference with its own clone of expression, so no node is shared between
        /// sites, and passes each swap to variablesCache.ReplaceReference. A null expression
        /// changes nothing.
        /// </summary>
        void InlineLocal(VariablesCache variablesCache, IBaseVariable localDeclaration, IEnumerable<IElement> references, IExpression expression) {
            if (expression == null)
                return;
            foreach (IElement reference in references) {
                IExpression clonedExpression = Normalizer.CloneElement(expression) as IExpression;
                if (clonedExpression != null) {
                    NormalizationUtils.ReplaceChildElement(reference, clonedExpression);
                    variablesCache.ReplaceReference(localDeclaration, reference, expression, clonedExpression);
                }
            }
        }
        /// <summary>
        /// True when any reference inside the initializer passes GetsNewValue.
        /// </summary>
        bool ContainsReassignmentsInExpression(IVariableDeclarationStatement local) {
            IEnumerable<IElement> references = ElementCollector.Collect(local.Expression, new ElementTypeFilter(typeof(IElementReferenceExpression)));
            foreach (IElementReferenceExpression reference in references) {
                if (GetsNewValue(reference))
                    return true;
            }
            return false;
        }
        /// <summary>
        /// A declaration whose initializer writes to a variable is kept, so that write is not
        /// deleted with it; otherwise it leaves both the tree and the cache.
        /// </summary>
        void RemoveDeclarationIfNeeded(VariablesCache variablesCache, IVariableDeclarationStatement local) {
            if (ContainsReassignmentsInExpression(local))
                return;
            NormalizationUtils.RemoveChildElement(local);
            variablesCache.RemoveDeclaration(local);
        }
        /// <summary>
        /// Returns the assignment statement whose left side is exactly this reference, or null for
        /// any other use. InlineIfConditionals treats that statement as a write to delete.
        /// </summary>
        IElement GetCondition(IElementReferenceExpression elementReference) {
            if (elementReference == null)
                return null;
            IAssignmentStatement parent = elementReference.Parent as IAssignmentStatement;
            if (parent == null || parent.LeftSide != elementReference)
                return null;

            IElement result = parent;
            return result;
        }
        /// <summary>
        /// Returns the if statement whose entire condition is the reference, or its logical
        /// inversion as in `if (!v)`. A reference nested deeper, as in `if (v &amp;&amp; w)`, gives
        /// null.
        /// </summary>
        IElement GetConditionReference(IExpression expression) {
            if (expression == null)
                return null;
            ILogicalInversionExpression inversionExpression = expression.Parent as ILogicalInversionExpression;
            if (inversionExpression != null)
                expression = inversionExpression;
            IIfStatement parentIf = expression.Parent as IIfStatement;
            if (parentIf == null || parentIf.Condition != expression)
                return null;

            IElement element = parentIf;
            return element;
        }
        /// <summary>
        /// Applies only when the local's uses split cleanly into writes and tests, and any other
        /// use abandons the rewrite before any edit. The initializer and each assignment go to
        /// toRemove, and each if that tests the local goes to toCheckAfter. For example, `bool v; v
        /// = A(); if (v) X(); v = B(); if (!v) Y();` pairs two writes with two ifs and becomes `if
        /// (A()) X();` followed by an if on the inverted `B()`.
        /// </summary>
        void InlineIfConditionals(VariablesCache cache, IVariableDeclarationStatement local, List<IElement> references) {
            List<IElement> toRemove = new List<IElement>();
            List<IElement> toCheckAfter = new List<IElement>();

            if (local.Expression != null)
                toRemove.Add(local);
            foreach (IElement reference in references) {
                IElementReferenceExpression elementReference = reference as IElementReferenceExpression;
                // A reference that is not an element reference ends the method with the tree
                // unchanged.
                if (elementReference == null)
                    return;
                IElement conditionToRemove = GetCondition(elementReference);
                if (conditionToRemove != null)
                    toRemove.Add(conditionToRemove);
                else {
                    IElement conditionReference = GetConditionReference(elementReference);
                    if (conditionReference != null)
                        toCheckAfter.Add(conditionReference);
                    else
                        return;
                }
            }
            // Each write needs its own test: two assignments with one if give different counts,
            // and nothing is changed.
            if (toRemove.Count != toCheckAfter.Count)
                return;

            Dictionary<IElement, IElement> dict = new Dictionary<IElement, IElement>();
            foreach (IElement element in toRemove) {
                // Each write's next sibling must be one of the collected ifs. A statement in
                // between, as in `v = A(); Log(); if (v)`, aborts the whole rewrite, still before
                // any edit.
                IIfStatement ifStatement = element.NextSibling as IIfStatement;
                if (ifStatement == null || !toCheckAfter.Contains(ifStatement))
                    return;
                dict.Add(element, ifStatement);
            }

            // Keys are only the declaration or statements returned by GetCondition, so the
            // IAssignmentStatement cast below always succeeds.
            foreach (IElement key in dict.Keys) {
                IExpression expression = null;
                IVariableDeclarationStatement declarationElement = key as IVariableDeclarationStatement;
                if (declarationElement != null)
                    expression = declarationElement.Expression;
                else {
                    IAssignmentStatement assignmentElement = key as IAssignmentStatement;
                    expression = assignmentElement.Expression;
                }
                if (expression != null) {
                    IIfStatement statement = dict[key] as IIfStatement;
                    if (statement != null) {
                        IExpression condition = statement.Condition;
                        if (condition != null) {
                            IExpression inlineExpression = Normalizer.CloneElement(expression) as IExpression;
                            if (inlineExpression != null) {
                                // For `if (!v)`, condition is the inversion itself, so the clone
                                // is inverted and then replaces the whole `!v`; `if (v)` takes the
                                // clone unchanged.
                                if (condition is ILogicalInversionExpression)
                                    inlineExpression = NormalizationUtils.InvertExpression(inlineExpression, Normalizer);
                                NormalizationUtils.ReplaceChildElement(condition, inlineExpression);
                                // The write is deleted only after its condition has been replaced;
                                // when the key is the declaration, the local goes with its
                                // initializer.
                                NormalizationUtils.RemoveChildElement(key);
                            }
                        }
                    }
                }
            }
            // A declaration without an initializer was never a key, so it is removed here once its
            // assignments have been folded away.
            if (local.Expression == null) {
                NormalizationUtils.RemoveChildElement(local);
            }
        }
        /// <summary>
        /// Rejects a missing initializer and any object creation, so `var l = new
        /// List&lt;int&gt;()` does not qualify; every other initializer passes.
        /// </summary>
        bool CanInlineDeclarationExpression(IVariableDeclarationStatement declaration) {
            if (declaration == null || declaration.Expression == null)
                return false;
            IExpression expression = declaration.Expression;
            if (expression is IObjectCreationExpression)
                return false;
            return true;
        }
        /// <summary>
        /// Ignores the locals argument and requests its own VariablesCache for element from
        /// Normalizer. Each non-detail variable declaration with at least one reference goes to
        /// InlineIfConditionals, with its references as a list.
        /// </summary>
        protected override void ProcessLocals(IElement element, VariablesCache locals) {
            VariablesCache variablesCache = Normalizer.RequestVariablesCache(element);
            List<IBaseVariable> cachedVariables = NormalizationUtils.ConvertToList<IBaseVariable>(variablesCache);
            foreach (IBaseVariable baseVariable in cachedVariables) {
                if (NormalizationUtils.IsDetailDeclaration(baseVariable))
                    continue;
                IVariableDeclarationStatement declaration = baseVariable as IVariableDeclarationStatement;
                if (declaration != null) {
                    IEnumerable<IElement> references = variablesCache.GetReferences(baseVariable);
                    List<IElement> references2 = NormalizationUtils.ConvertToList<IElement>(references);
                    if (references != null && references2.Count > 0) {
                        InlineIfConditionals(variablesCache, declaration, references2);
                    }
                }
            }
        }
    }
    #endregion //InlineIfConditonsNormalizationRule
}
