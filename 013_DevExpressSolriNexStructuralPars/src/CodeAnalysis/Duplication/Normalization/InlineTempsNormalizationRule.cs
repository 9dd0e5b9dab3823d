/*
 * Inlines local variables that are declared with an initializer by replacing each of their
 * references with a clone of the initializer, and removes the declaration once every reference has
 * been replaced. ProcessLocals walks a snapshot of the cache's variables and filters them by
 * declaration kind and by the three constructor options. InlineLocal then finds the earliest point
 * where the local itself, or a variable used in its initializer, gets a new value. Only references
 * lying between the declaration and that point are replaced. Each tree edit is mirrored in the
 * VariablesCache and in Normalizer.Context, so later lookups and later rules see the clones
 * instead of the removed references.
 */
using System;
using System.Collections;
using DevExpress.ZenmeRix.Common;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
    public class InlineTempsNormalizationRule : LocalsNormalizationRule {
        /// <summary>
        /// When true, ProcessLocals skips any local that has more than one reference.
        /// </summary>
        private bool _OnlyForOneReference;
        /// <summary>
        /// When true, ProcessLocals skips a local if any of its references has a logical operation
        /// as its nearest binary-operator ancestor.
        /// </summary>
        private bool _DoNotInlineToLogicalOperation;
        /// <summary>
        /// When true, ProcessLocals skips a local unless ReferenceNearInitialization accepts its
        /// first reference.
        /// </summary>
        private bool _OnlyIfReferenceNearInitialization;

        /// <summary>
        /// Turns off all three filters, so every local with an inlinable initializer and at least
        /// one reference is a candidate.
        /// </summary>
        public InlineTempsNormalizationRule() : this(false, false, false) { }

        public InlineTempsNormalizationRule(bool onlyForOneReference, bool dontInlineToLogicalOperation, bool onlyIfReferenceNearInitialization) {
            _OnlyForOneReference = onlyForOneReference;
            _DoNotInlineToLogicalOperation = dontInlineToLogicalOperation;
            _OnlyIfReferenceNearInitialization = onlyIfReferenceNearInitialization;
        }

        /// <summary>
        /// Returns true when one of the four In... checks matches this element: an assignment, an
        /// assignment expression, a unary operator, or an argument direction expression. A null
        /// element gives false.
        /// </summary>
        private bool CheckModification(IElement element) {
            return element != null && (InAssignment(element) ||
                    InAssignmentExpression(element) ||
                        InUnaryOperator(element) ||
                            InArgumentDirectionExpression(element));
        }

        /// <summary>
        /// Decides whether GetsNewValue may keep climbing from reference to parent. That is allowed
        /// when parent accesses a member on reference (reference is its Source), when parent is a
        /// parenthesized expression, or when parent indexes into reference.
        /// </summary>
        private bool ReferenceParentIsValid(IElement reference, IElement parent) {
            bool referenceParentIsValid = parent is IElementReferenceExpression &&
                ((IElementReferenceExpression)parent).Source == reference;
            bool parentedByParenthesizedExpression = parent is IParenthesizedExpression;
            bool parentedByIndexedExpression = parent is IIndexerExpression && ((IIndexerExpression)parent).Source == reference;
            return referenceParentIsValid || parentedByParenthesizedExpression || parentedByIndexedExpression;
        }

        //ref::
        //_a.b.c = value
        //_a.b.c.Clear()
        //f(out _a.b.c)
        //a::= _a + 2
        //++_a
        //_a++
        //_a = 0
        private bool GetsNewValue(IElementReferenceExpression element) {
            // Walks up from the reference through member accesses, parentheses and indexers,
            // checking each level with CheckModification. For _a.b.c = value it climbs _a, then
            // _a.b, then _a.b.c, and returns true at the first level that matches. Null input
            // gives false.
            if (element == null)
                return false;
            // Only unqualified references count; this._a or x._a returns false straight away.
            IWithSource source = element;
            if (source != null && source.Source != null)
                return false;
            IElement current = element;
            while (current != null && !(current is IMemberElement)) {
                if (CheckModification(current)) {
                    return true;
                }
                IElement parent = current.Parent;
                // Any other kind of parent ends the climb with false. For example, in x = _a + 2
                // the parent of _a is a binary expression, so _a is not reported as modified.
                if (!ReferenceParentIsValid(current, parent))
                    return false;
                current = parent;
            }
            return false;
        }
        /// <summary>
        /// Returns the first reference, in the order the sequence yields them, that GetsNewValue
        /// reports as modified. Returns null if there is none.
        /// </summary>
        private IElement GetFirstModification(System.Collections.Generic.IEnumerable<IElement> references) {
            foreach (IElement element in references) {
                if (GetsNewValue(element as IElementReferenceExpression))
                    return element;
            }
            return null;
        }
        /// <summary>
        /// For a variable used inside an initializer, scans all references to that variable.
        /// Returns the first one that starts at or after the given reference and gets a new value.
        /// Returns null when the declaration or the cache scope is missing.
        /// </summary>
        private IElement GetNearestModificationForReference(VariablesCache cache, IElementReferenceExpression reference) {
            IBaseVariable declaration = cache.GetDeclaration(reference);
            if (declaration == null)
                return null;
            IElement scopeSourceElement = cache.Scope;
            if (scopeSourceElement == null)
                return null;
            System.Collections.Generic.IEnumerable<IElement> references = cache.GetReferences(declaration);
            foreach (IElement element in references) {
                IElementReferenceExpression variableReference = element as IElementReferenceExpression;
                SourcePoint refStartPoint = NormalizationUtils.GetLogicalRange(reference).Start;
                if (variableReference != null) {
                    SourceRange currentRange = NormalizationUtils.GetLogicalRange(variableReference);
                    // The expression !StartsBefore means the candidate starts at the same point as
                    // the reference or later.
                    if (!currentRange.StartsBefore(refStartPoint.Line, refStartPoint.Offset) && GetsNewValue(variableReference))
                        return variableReference;
                }
            }
            return null;
        }
        private IElement GetNearestModificationInExpression(VariablesCache cache, IExpression expr) {
            IElement elementWithModification = null;
            // An expression made only of primitives cannot be invalidated by a later assignment,
            // so it yields null.
            if (expr == null || NormalizationUtils.ContainsOnlyPrimitives(expr))
                return elementWithModification;
            IEnumerable elementReferences = ElementCollector.Collect(expr, new ElementTypeFilter(typeof(IElementReferenceExpression)));
            foreach (IElementReferenceExpression reference in elementReferences) {
                IElement referenceModication = GetNearestModificationForReference(cache, reference);
                if (referenceModication != null && (elementWithModification == null || StartsBefore(referenceModication, elementWithModification))) {
                    elementWithModification = referenceModication;
                }
            }
            return elementWithModification;
        }
        /// <summary>
        /// Compares the start of first's logical range with the start of second's. Returns false if
        /// either element is null.
        /// </summary>
        private bool StartsBefore(IElement first, IElement second) {
            if (first == null || second == null)
                return false;
            SourcePoint startPoint = NormalizationUtils.GetLogicalRange(second).Start;
            return NormalizationUtils.GetLogicalRange(first).StartsBefore(startPoint.Line, startPoint.Offset);
        }
        /// <summary>
        /// Returns true when first's logical range starts after the start of second. A null
        /// argument gives false.
        /// </summary>
        bool StartsAfter(IElement first, IElement second) {
            if (first == null || second == null)
                return false;
            SourcePoint startPoint = NormalizationUtils.GetLogicalRange(second).Start;
            return NormalizationUtils.GetLogicalRange(first).StartsAfter(startPoint.Line, startPoint.Offset);
        }
        /// <summary>
        /// Compares the end of first with the start of second, so the result is true only when
        /// first lies completely before second begins.
        /// </summary>
        bool EndsBefore(IElement first, IElement second) {
            if (first == null || second == null)
                return false;
            SourcePoint startPoint = NormalizationUtils.GetLogicalRange(second).Start;
            return NormalizationUtils.GetLogicalRange(first).EndsBefore(startPoint.Line, startPoint.Offset);
        }
        //We take the expressions where the variable was declared to the element target and return the variable references in that range
        private System.Collections.Generic.IEnumerable<IElement> GetReferencesBeforeTarget(IBaseVariable declaration, IElement target, System.Collections.Generic.IEnumerable<IElement> references) {
            System.Collections.Generic.List<IElement> execution = new System.Collections.Generic.List<IElement>();
            if (target == null)
                return execution;
            // When GetParentLoopAfterDeclaration returns a loop, that whole loop becomes the
            // boundary. References inside the loop that come before the modification are then not
            // replaced, because a later iteration would see the modified value.
            IElement parentLoop = GetParentLoopAfterDeclaration(target, declaration);
            if (parentLoop != null) {
                target = parentLoop;
            }
            // A boundary that starts before the declaration leaves nothing to replace.
            if (StartsBefore(target, declaration))
                return execution;
            foreach (IElement element in references) {
                // Keeps references that start after the declaration and end before the boundary
                // begins.
                if (StartsAfter(element, declaration) && EndsBefore(element, target)) {
                    execution.Add(element);
                }
                // The early exit assumes the references are enumerated in source order.
                if (StartsAfter(element, target))
                    break;
            }
            return execution;
        }
        //local: int a = expr
        //this method replaces a by expr in scope execution
        private void InlineLocal(VariablesCache variablesCache, IBaseVariable localDeclaration, System.Collections.Generic.IEnumerable<IElement> references, IExpression expression) {
            // Each reference gets its own clone, so no element is placed in the tree twice. A null
            // initializer does nothing.
            if (expression == null)
                return;
            foreach (IElement reference in references) {
                IExpression result = Normalizer.CloneElement(expression) as IExpression;
                if (result != null) {
                    NormalizationUtils.ReplaceChildElement(reference, result);
                    // The cache is told that this reference is now the clone, so later rules do
                    // not find the old reference.
                    variablesCache.ReplaceReference(localDeclaration, reference, expression, result);
                    if (Normalizer.Context != null) {
                        // Records that were attached to expressions inside the initializer move to
                        // the matching expressions in the clone. The clone itself is then marked
                        // as an inlined variable expression.
                        Normalizer.Context.ReplaceInlinedExpression(expression, result);
                        Normalizer.Context.RegisterInlinedVariableExpression(result);
                    }
                }
            }
        }
        //int a = ++a
        private bool ContainsReassignmentsInExpression(IVariableDeclarationStatement local) {
            // Returns true if any element reference inside the initializer is reported as modified
            // by GetsNewValue.
            System.Collections.Generic.IEnumerable<IElement> references = ElementCollector.Collect(local.Expression, new ElementTypeFilter(typeof(IElementReferenceExpression)));
            foreach (IElementReferenceExpression element in references) {
                if (GetsNewValue(element))
                    return true;
            }
            return false;
        }
        private void RemoveDeclarationIfNeeded(VariablesCache variablesCache, IVariableDeclarationStatement local) {
            // A declaration whose initializer modifies a variable is left in place.
            if (ContainsReassignmentsInExpression(local))
                return;
            NormalizationUtils.RemoveChildElement(local);
            variablesCache.RemoveDeclaration(local, true);

        }
        private void InlineLocal(VariablesCache cache, IVariableDeclarationStatement local, System.Collections.Generic.List<IElement> references) {
            // Example: for int a = b; f(a); b = 2; g(a); the boundary is b = 2. Only the a in f(a)
            // is replaced, and the declaration stays because g(a) still refers to a.
            IExpression expression = local.Expression;
            if (expression == null)
                return;
            // With several references, the initializer must pass IsValidExpressionToInline.
            if (!IsValidExpressionToInline(expression, references.Count))
                return;
            IElement firstModificationRef = GetFirstModification(references);
            IElement exprElementWithModification = GetNearestModificationInExpression(cache, local.Expression);
            // The boundary is the earlier of two points: the first modification of the local
            // itself and the nearest modification of a variable read by its initializer.
            if (firstModificationRef == null || (exprElementWithModification != null && StartsBefore(exprElementWithModification, firstModificationRef)))
                firstModificationRef = exprElementWithModification;
            //const variable
            if (firstModificationRef == null) {
                // With no modification anywhere, every reference is replaced and the declaration
                // can go.
                InlineLocal(cache, local, references, expression);
                RemoveDeclarationIfNeeded(cache, local);
                return;
            }
            System.Collections.Generic.List<IElement> currentReferencesList = NormalizationUtils.ConvertToList<IElement>(references);
            System.Collections.Generic.IEnumerable<IElement> referencesAvailableToReplace = GetReferencesBeforeTarget(local, firstModificationRef, references);
            System.Collections.Generic.List<IElement> referencesListAvailableToReplace = NormalizationUtils.ConvertToList<IElement>(referencesAvailableToReplace);
            // The declaration is removed only when every reference fell inside the replaceable
            // range. Otherwise it is still needed by the references that remain.
            bool referencesEqually = referencesListAvailableToReplace.Count == currentReferencesList.Count;
            InlineLocal(cache, local, referencesAvailableToReplace, expression);
            if (referencesEqually)
                RemoveDeclarationIfNeeded(cache, local);
        }
        private bool ExpressionContainsVariables(IExpression expression) {
            if (expression == null)
                return false;
            // Collects variable declarations (IBaseVariable elements) nested inside the
            // expression, not references to variables.
            IElementCollection referencesCollection = ElementCollector.Collect(expression, new ElementTypeFilter(typeof(IBaseVariable)));
            if (referencesCollection == null)
                return false;
            return (referencesCollection.Count) > 0;
        }
        private bool IsValidExpressionToInline(IExpression expression, int referencesCount) {
            // A single reference can take any initializer, because inlining it does not duplicate
            // the expression.
            if (referencesCount <= 1)
                return true;
            // With two or more references, the clones would repeat the expression. So initializers
            // that declare variables, call methods, or create objects, arrays or initializers are
            // refused, since repeating them would mean several calls or instances.
            if (ExpressionContainsVariables(expression))
                return false;
            if (expression is IMethodReferenceExpression
                || expression is IObjectCreationExpression
                    || expression is IArrayCreateExpression
                        || expression is IArrayInitializerExpression
                            || expression is IObjectInitializerExpression)
                return false;
            return true;
        }
        private bool CanInlineDeclarationExpression(IVariableDeclarationStatement declaration) {
            // Requires an initializer. Object creations and anonymous methods are never inlined,
            // even when there is only one reference.
            if (declaration == null || declaration.Expression == null)
                return false;
            IExpression expression = declaration.Expression;
            if (expression is IObjectCreationExpression)
                return false;
            if (expression is IAnonymousMethodExpression)
                return false;
            return true;
        }
        private bool ParentedByLogicalOperation(IElement element) {
            // Climbs through expression ancestors only, and the first binary operator found
            // decides the result. For example, the a in (a + 1) > 0 && c stops at the + operator
            // and gives false. Reaching a non-expression first also gives false.
            while (element != null) {
                if (!(element is IExpression))
                    return false;
                element = element.Parent;
                if (element is IBinaryOperatorExpression) {
                    return element.ElementType == LanguageElementType.LogicalOperation;
                }
            }
            return false;
        }
        private bool ReferenceParentedByLogicalOperation(System.Collections.Generic.List<IElement> referencesList) {
            foreach (IElement element in referencesList) {
                if (ParentedByLogicalOperation(element))
                    return true;
            }
            return false;
        }
        private bool ReferenceNearInitialization(VariablesCache cache, IVariableDeclarationStatement varDeclaration, System.Collections.Generic.List<IElement> referencesList) {
            // A method-argument declaration with other than exactly one reference is rejected.
            if (varDeclaration.ElementType == LanguageElementType.MethodArgument && referencesList.Count != 1)
                return false;
            // Only the first reference in the list is examined.
            IElement reference = referencesList[0];
            if (reference == null)
                return false;
            IElement referenceParent = reference.GetParentStatementOrVariable();
            if (referenceParent == null)
                return false;
            // The declaration and the statement holding the reference must be siblings under the
            // same parent.
            if (varDeclaration.Parent != referenceParent.Parent)
                return false;
            IElement topElement = varDeclaration;
            // Steps forward over siblings from the declaration. Returns true on reaching the
            // reference's statement, and false on reaching any sibling that is not an expression
            // statement, variable declaration or method argument, or on running out of siblings.
            while (topElement != null) {
                topElement = topElement.NextSibling;
                if (topElement == null)
                    return false;
                if (topElement == referenceParent)
                    return true;
                if (topElement.ElementType != LanguageElementType.ExpressionStatement &&
                        topElement.ElementType != LanguageElementType.VariableDeclaration &&
                            topElement.ElementType != LanguageElementType.MethodArgument) {
                    return false;
                }

            }
            return false;
        }
        protected override void ProcessLocals(IElement element, VariablesCache cache) {
            // The variables are copied to a list so the loop is unaffected when inlining removes
            // declarations from the cache.
            System.Collections.Generic.List<IBaseVariable> variables = NormalizationUtils.ConvertToList<IBaseVariable>(cache);
            foreach (IBaseVariable local in variables) {
                // Detail declarations are never inlined.
                if (NormalizationUtils.IsDetailDeclaration(local))
                    continue;
                IVariableDeclarationStatement varDeclaration = local as IVariableDeclarationStatement;
                // varDeclaration is null for variables that are not declaration statements, and
                // CanInlineDeclarationExpression rejects those.
                if (CanInlineDeclarationExpression(varDeclaration)) {
                    System.Collections.Generic.IEnumerable<IElement> localReferences = cache.GetReferences(local);
                    System.Collections.Generic.List<IElement> referencesList = NormalizationUtils.ConvertToList<IElement>(localReferences);
                    if (localReferences == null || referencesList.Count == 0)
                        continue;

                    if (_OnlyForOneReference)
                        if (referencesList.Count != 1)
                            continue;

                    if (_DoNotInlineToLogicalOperation)
                        if (ReferenceParentedByLogicalOperation(referencesList))
                            continue;

                    if (_OnlyIfReferenceNearInitialization)
                        if (!ReferenceNearInitialization(cache, varDeclaration, referencesList))
                            continue;
                    InlineLocal(cache, varDeclaration, referencesList);
                }
            }
        }
    }
}
