/*
 * Decides whether two candidate duplicate code blocks are structurally the same. It walks both
 * syntax trees in parallel. On the recording pass it notes in a shared CodeDifferences object
 * which expressions, fields, type parameters and recursive calls differ between the first and
 * second block. Match resets the result and runs CheckFullMatch with recording on; expressions go
 * to operator, literal or child-based checks, and other elements are compared by name and by their
 * children in position. Calls with recording off are dry runs that never take the recording-only
 * fallbacks. The resolving subclass adds declaration-based rules that can turn differing
 * references into field references, type parameters, recursive calls or introduced type
 * parameters.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class DuplicateCodeBlockMatching{

        /// <summary>
        /// Accumulated flags and FullMatch for the current Match call. SetMatchResult dereferences
        /// it and only Match assigns it, so any comparison that can reach SetMatchResult must run
        /// under Match.
        /// </summary>
        protected DuplicateCodeBlockMatchingResult _Result;

        /// <summary>
        /// The first side's block. Its inlined-variable data, normalized method and original method
        /// are consulted during comparison, and first-side differences are registered under it.
        /// </summary>
        protected DuplicateCodeBlock _FirstBlock;
        protected DuplicateCodeBlock _SecondBlock;

        /// <summary>
        /// Shared sink for differences between the two blocks. The base class checks it for null
        /// before recording, so a matcher built without one still reports whether the blocks match.
        /// </summary>
        protected CodeDifferences _CodeDifferences;

        public DuplicateCodeBlockMatching(CodeDifferences codeDifferences, DuplicateCodeBlock firstBlock, DuplicateCodeBlock secondBlock) {
            _CodeDifferences = codeDifferences;
            _FirstBlock = firstBlock;
            _SecondBlock = secondBlock;
        }

        /// <summary>
        /// Flags are OR-ed in, so one match can report several kinds of difference. Nothing clears
        /// a flag until Match creates a new result.
        /// </summary>
        protected void SetMatchResult(MatchResult matchResult) {
            _Result.MatchResult = _Result.MatchResult | matchResult;
        }

        /// <summary>
        /// Names are compared only for these element kinds; other non-expression elements are
        /// judged by element type and children alone.
        /// </summary>
        private bool CanCheckElementName(IElement element) {
            if (element == null)
                return false;
            return element is IReferenceExpression || element is IMemberInitializerExpression || element is IMemberElement;
        }

        /// <summary>
        /// Literals match when their values are equal by Object.Equals (two nulls count as equal)
        /// and both are verbatim or both are not; @"a" and "a" therefore differ. The base ignores
        /// setMatchResult, so differing literals never match here.
        /// </summary>
        protected virtual bool CheckPrimitiveExpressionMatch(IPrimitiveExpression firstPrimitiveExpression,
                                                             IPrimitiveExpression secondPrimitiveExpression,
                                                             bool setMatchResult) {
            if (firstPrimitiveExpression == null || secondPrimitiveExpression == null)
                return false;
            if (Object.Equals(firstPrimitiveExpression.Value, secondPrimitiveExpression.Value) && firstPrimitiveExpression.IsVerbatimString == secondPrimitiveExpression.IsVerbatimString)
                return true;
            return false;
        }

        /// <summary>
        /// Only bitwise AND and addition are treated as commutative. Addition is not commutative
        /// when the whole expression resolves to System.String, because "a" + b and b + "a" build
        /// different strings. If the type can't be resolved, addition is assumed commutative.
        /// </summary>
        private bool CanChangeOrderOfLeftAndRightSide(IBinaryOperatorExpression expression) {
            BinaryOperatorType operatorType = expression.BinaryOperator;
            switch (operatorType) {
                case BinaryOperatorType.BitwiseAnd: return true;
                case BinaryOperatorType.Add:
                    IElement type = ParserServices.SourceTreeResolver.ResolveExpression(expression);
                    if (type != null && type.FullName == "System.String")
                        return false;
                    return true;
                default: return false;
            }
        }

        /// <summary>
        /// Only == and != may have their sides swapped; ordering comparisons such as a &lt; b are
        /// compared side by side only.
        /// </summary>
        private bool CanChangeOrderOfLeftAndRightSide(RelationalOperator operatorType) {
            return operatorType == RelationalOperator.EqualityCheck || operatorType == RelationalOperator.InequalityCheck;
        }

        /// <summary>
        /// Pairs the first expression's left side with the second's right side, and its right side
        /// with the second's left side.
        /// </summary>
        private bool CheckLeftSideAndRightSideMatchInChangedOrder(IBinaryOperatorExpression first, IBinaryOperatorExpression second, bool setMatchResult) {
            if (first == null || second == null)
                return false;
            // Both crossed pairs are tried with recording off first, so a swap that fails halfway
            // leaves no recorded differences; only when both succeed are they run again to record.
            // Dry runs never take the recording-only fallbacks, so a swap is accepted only when
            // the sides match without them.
            if (CheckFullMatch(first.LeftSide, second.RightSide, false) && CheckFullMatch(first.RightSide, second.LeftSide, false)) {
                if (setMatchResult) {
                    CheckFullMatch(first.LeftSide, second.RightSide, true);
                    CheckFullMatch(first.RightSide, second.LeftSide, true);
                }
                return true;
            }
            return false;
        }

        /// <summary>
        /// Operators must be identical. For a commutative operator the swapped pairing is tried
        /// first, so integer a + b matches b + a. Otherwise, or if the swap fails, all children are
        /// compared in order.
        /// </summary>
        protected virtual bool CheckBinaryOperationMatch(IBinaryOperatorExpression first, IBinaryOperatorExpression second, bool setMatchResult) {
            if (first == null || second == null)
                return false;

            if (first.BinaryOperator != second.BinaryOperator)
                return false;

            if (first.BinaryOperator == second.BinaryOperator && CanChangeOrderOfLeftAndRightSide(first) && CheckLeftSideAndRightSideMatchInChangedOrder(first, second, setMatchResult))
                return true;

            if (!CheckFullMatch(first.Children, second.Children, setMatchResult))
                return false;
            return true;
        }

        /// <summary>
        /// Same rule as for binary operators, except that commutativity depends on the relational
        /// operator alone: x == y matches y == x.
        /// </summary>
        protected virtual bool CheckRelationOperation(IRelationalOperationExpression firstRelationOperation,
                                                      IRelationalOperationExpression secondRelationOperation,
                                                      bool setMatchResult) {
            if (firstRelationOperation == null || secondRelationOperation == null)
                return false;

            if (firstRelationOperation.RelationalOperator != secondRelationOperation.RelationalOperator)
                return false;

            if (firstRelationOperation.RelationalOperator == secondRelationOperation.RelationalOperator && CanChangeOrderOfLeftAndRightSide(firstRelationOperation.RelationalOperator) && CheckLeftSideAndRightSideMatchInChangedOrder(firstRelationOperation, secondRelationOperation, setMatchResult))
                return true;

            if (!CheckFullMatch(firstRelationOperation.Children, secondRelationOperation.Children, setMatchResult))
                return false;
            return true;
        }

        /// <summary>
        /// Logical operations never try a swapped order. The operator must be equal and the
        /// children must match position by position.
        /// </summary>
        protected virtual bool CheckLogicalOperationMatch(ILogicalOperationExpression firstLogicalOperation,
                                                          ILogicalOperationExpression secondLogicalOperation,
                                                          bool setMatchResult) {
            if (firstLogicalOperation == null || secondLogicalOperation == null)
                return false;

            if (firstLogicalOperation.LogicalOperator != secondLogicalOperation.LogicalOperator)
                return false;

            if (!CheckFullMatch(firstLogicalOperation.Children, secondLogicalOperation.Children, setMatchResult))
                return false;
            return true;
        }

        /// <summary>
        /// Chooses a check from the first expression's kind and casts the second to the same kind;
        /// a second of another kind arrives as null and that check returns false. Relational
        /// operations are tested before binary ones because a relational operation is also handled
        /// as a binary operator expression and would otherwise lose its own swap rule.
        /// </summary>
        public virtual bool CheckExpressionMatch(IExpression firstExpression, IExpression secondExpression, bool setMatchResult) {
            ILogicalOperationExpression logicalOperationExpr = firstExpression as ILogicalOperationExpression;
            if (logicalOperationExpr != null)
                return CheckLogicalOperationMatch(logicalOperationExpr, secondExpression as ILogicalOperationExpression, setMatchResult);
            IRelationalOperationExpression relationOperatorExpr = firstExpression as IRelationalOperationExpression;
            if (relationOperatorExpr != null)
                return CheckRelationOperation(relationOperatorExpr, secondExpression as IRelationalOperationExpression, setMatchResult);
            IBinaryOperatorExpression binaryOperatorExpression = firstExpression as IBinaryOperatorExpression;
            if (binaryOperatorExpression != null)
                return CheckBinaryOperationMatch(binaryOperatorExpression, secondExpression as IBinaryOperatorExpression, setMatchResult);
            IPrimitiveExpression primitiveExpr = firstExpression as IPrimitiveExpression;
            if (primitiveExpr != null)
                return CheckPrimitiveExpressionMatch(primitiveExpr, secondExpression as IPrimitiveExpression, setMatchResult);

            // Any other expression must first pass the declaration hook. The base accepts every
            // pair; the resolving subclass decides from the resolved declarations.
            if (!CheckDeclarations(firstExpression, secondExpression as Expression))
                return false;

            // Two type references that passed the declaration hook match without their children
            // being compared.
            ITypeReferenceExpression firstTypeReference = firstExpression as ITypeReferenceExpression;
            ITypeReferenceExpression secondTypeReference = secondExpression as ITypeReferenceExpression;
            if (firstTypeReference != null && secondTypeReference != null)
                return true;

            // All remaining expressions match when their children match in order.
            IElementCollection firstChildren = GetChildren(firstExpression);
            IElementCollection secondChildren = GetChildren(secondExpression);
            return CheckFullMatch(firstChildren, secondChildren, setMatchResult);
        }

        /// <summary>
        /// For an expression with a source, returns a filtered copy of its children; otherwise
        /// returns the expression's own child collection.
        /// </summary>
        protected IElementCollection GetChildren(IExpression expression) {
            if (expression is IWithSource)
                return GetChildrenWithoutSource(expression);
            else
                return expression.Children;
        }

        /// <summary>
        /// Builds a new collection without this and base reference children, so a this. or base.
        /// qualifier takes no part in the comparison.
        /// </summary>
        private IElementCollection GetChildrenWithoutSource(IElement expression) {
            IElementCollection result = new IElementCollection();
            foreach (IElement element in expression.Children) {
                if (element is IThisReferenceExpression)
                    continue;
                if (element is IBaseReferenceExpression)
                    continue;
                result.Add(element);
            }
            return result;
        }

        /// <summary>
        /// Dry-run comparison that records nothing in the code differences, though a null side
        /// still sets a flag on the current result.
        /// </summary>
        public bool CheckFullMatch(IElement firstElement, IElement secondElement) {
            return CheckFullMatch(firstElement, secondElement, false);
        }

        /// <summary>
        /// A null list counts as matching and mismatched counts do not, so only equal-length lists
        /// are checked. Each first name must pair with a distinct second name in any order: (a, b)
        /// against (b, a) matches, (a, a) against (a, b) does not.
        /// </summary>
        internal static bool CheckInputParametersMatch(IElementCollection firstInputParameters, IElementCollection secondInputParameters) {
            if (firstInputParameters == null || secondInputParameters == null)
                return true;
            if (firstInputParameters.Count != secondInputParameters.Count)
                return false;
            // Works on a copy of the second list, so removing paired names leaves the caller's
            // collection unchanged.
            IElementCollection secondParameters = new IElementCollection();
            secondParameters.AddRange(secondInputParameters);
            int paramsCount = firstInputParameters.Count;
            for (int i = 0; i < paramsCount; i++) {
                IElement firstInputParameter = firstInputParameters[i];
                IElement secondInputParameter = null;
                foreach (IElement element in secondParameters) {
                    if (firstInputParameter.Name == element.Name) {
                        secondInputParameter = element;
                        break;
                    }
                }
                if (secondInputParameter == null)
                    return false;
                secondParameters.Remove(secondInputParameter);
            }
            return true;
        }

        /// <summary>
        /// Method references, member initializers and type references are never turned into
        /// parameterized differences.
        /// </summary>
        private bool CanMatchExpressionSignature(IExpression expression) {
            if (expression is IMethodReferenceExpression)
                return false;
            if (expression is IMemberInitializerExpression)
                return false;
            if (expression is ITypeReferenceExpression)
                return false;
            return true;
        }

        /// <summary>
        /// Decides whether two expressions that differ structurally can still stand as a shared
        /// input of the duplicate. Both must be eligible kinds, contain no inlined variable
        /// expressions, agree on being inlined themselves, resolve to an element, and use input
        /// parameters that pair by name.
        /// </summary>
        protected virtual bool CheckExpressionsSignatureMatch(IExpression firstExpr, IExpression secondExpr) {
            if (firstExpr == null || secondExpr == null)
                return false;
            if (CanMatchExpressionSignature(firstExpr) == false)
                return false;
            if (_FirstBlock.HasInlinedVariableExpression(firstExpr))
                return false;
            if (CanMatchExpressionSignature(secondExpr) == false)
                return false;
            if (_SecondBlock.HasInlinedVariableExpression(secondExpr))
                return false;
            bool firstIsInlined = _FirstBlock.IsInlinedVariableExpression(firstExpr);
            bool secondIsInlined = _SecondBlock.IsInlinedVariableExpression(secondExpr);
            if (firstIsInlined != secondIsInlined)
                return false;

            // Falls back to a new resolver when the service provides none.
            ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
            if (resolver == null)
                resolver = new SourceTreeResolver();

            IElement firstElement = resolver.ResolveExpression(firstExpr);
            IElement secondElement = resolver.ResolveExpression(secondExpr);
            if (firstElement == null || secondElement == null)
                return false;
            // When both expressions are inlined variables, the type parameters of their original
            // declarations are registered. If the two resolve to different types, a type parameter
            // is introduced between the declared variable types.
            if (firstIsInlined && secondIsInlined) {
                BaseVariable firstVariable = _FirstBlock.GetOriginalInlinedVariableDeclaration(firstExpr) as BaseVariable;
                BaseVariable secondVariable = _SecondBlock.GetOriginalInlinedVariableDeclaration(secondExpr) as BaseVariable;
                _CodeDifferences.AddTypeParametersFromMember(_FirstBlock, firstVariable);
                _CodeDifferences.AddTypeParametersFromMember(_SecondBlock, secondVariable);
                if (TypeComparer.TypesAreEqual(resolver, firstElement, secondElement) == false)
                    Helper.AddIntroducedTypeParameter(_CodeDifferences, _FirstBlock, _SecondBlock, firstVariable.MemberTypeReference, secondVariable.MemberTypeReference);
            }
            // Input parameters are collected relative to each block's normalized method; a null
            // list from either side lets the final check pass.
            IElementCollection firstParameters = Helper.GetExpressionInputParameters(firstExpr, resolver, _FirstBlock.NormalizedBlockMethod);
            IElementCollection secondParameters = Helper.GetExpressionInputParameters(secondExpr, resolver, _SecondBlock.NormalizedBlockMethod);
            return CheckInputParametersMatch(firstParameters, secondParameters);
        }

        /// <summary>
        /// Core recursive comparison. A missing side flags CompletelyDifferent even on a dry run;
        /// differing element types fail without any flag.
        /// </summary>
        public virtual bool CheckFullMatch(IElement firstElement, IElement secondElement, bool setMatchResult) {
            if (firstElement == null || secondElement == null) {
                SetMatchResult(MatchResult.CompletelyDifferent);
                return false;
            }

            if (firstElement.ElementType != secondElement.ElementType)
                return false;

            IExpression firstExpr = firstElement as IExpression;
            if (firstExpr != null) {
                IExpression secondExpr = secondElement as IExpression;
                // When an expression matches and the first one is already a registered difference
                // of the first block, its counterpart is registered for the second block too,
                // keeping both difference lists in step.
                if (CheckExpressionMatch(firstExpr, secondExpr, setMatchResult)) {
                    if (setMatchResult && _CodeDifferences != null && _CodeDifferences.ContainsExpression(_FirstBlock, firstExpr))
                        _CodeDifferences.AddDifferenceExpression(_SecondBlock, secondExpr);
                    return true;
                }
                // On the recording pass, a structural mismatch is still accepted when the two
                // expressions can stand as a shared input, and both are registered as differences.
                // Dry runs skip this and fail.
                if (setMatchResult && _CodeDifferences != null && CheckExpressionsSignatureMatch(firstExpr, secondExpr)) {
                    _CodeDifferences.AddDifferenceExpression(_FirstBlock, firstExpr);
                    _CodeDifferences.AddDifferenceExpression(_SecondBlock, secondExpr);
                    return true;
                }
                return false;
            }
            // Non-expression elements of the name-checked kinds must have equal names; otherwise
            // their children decide.
            if (CanCheckElementName(firstElement) && firstElement.Name != secondElement.Name) {
                SetMatchResult(MatchResult.DifferentReferenceNames);
                return false;
            }
            if (!CheckFullMatch(firstElement.Children, secondElement.Children, setMatchResult))
                return false;
            return true;
        }

        public bool CheckFullMatch(IElementCollection firstElementNodes, IElementCollection secondElementNodes) {
            return CheckFullMatch(firstElementNodes, secondElementNodes, false);
        }

        /// <summary>
        /// A null collection fails, unlike the null rule in CheckInputParametersMatch. Children are
        /// compared by position and the loop stops at the first mismatch. On a recording pass,
        /// differences already recorded for earlier pairs stay recorded.
        /// </summary>
        public bool CheckFullMatch(IElementCollection firstElementNodes, IElementCollection secondElementNodes, bool setMatchResult) {
            if (firstElementNodes == null || secondElementNodes == null)
                return false;
            if (firstElementNodes.Count != secondElementNodes.Count)
                return false;
            int collectionsCount = firstElementNodes.Count;
            for (int i = 0; i < collectionsCount; i++) {
                if (!CheckFullMatch(firstElementNodes[i], secondElementNodes[i], setMatchResult))
                    return false;
            }
            return true;
        }

        /// <summary>
        /// Hook for expressions that no specific rule handles; the base accepts every pair.
        /// </summary>
        protected virtual bool CheckDeclarations(IExpression firstExpr, IExpression expression) {
            return true;
        }

        /// <summary>
        /// Starts a fresh result so flags from an earlier match don't carry over, then compares
        /// with recording on. The CodeDifferences object is not reset.
        /// </summary>
        public DuplicateCodeBlockMatchingResult Match(IElement first, IElement second) {
            _Result = new DuplicateCodeBlockMatchingResult();
            _Result.FullMatch = CheckFullMatch(first, second, true);
            return _Result;
        }

        public DuplicateCodeBlockMatchingResult Match(IElementCollection first, IElementCollection second) {
            _Result = new DuplicateCodeBlockMatchingResult();
            _Result.FullMatch = CheckFullMatch(first, second, true);
            return _Result;
        }

        /// <summary>
        /// True when each declaration lies inside its own block's normalized method, for example a
        /// local declared within the duplicated code.
        /// </summary>
        protected bool IsDeclarationsInCurrentScope(IMemberElement firstDeclaration, IMemberElement secondDeclaration) {
            return firstDeclaration.IsParentedBy(_FirstBlock.NormalizedBlockMethod) && secondDeclaration.IsParentedBy(_SecondBlock.NormalizedBlockMethod);
        }
    }

    #region DuplicateCodeBlockMatchingWithResolving
    /// <summary>
    /// Adds declaration-aware rules. Literals may differ on the recording pass, and other
    /// expressions match only when their declarations are equivalent or can become a field
    /// reference, type parameter, recursive call or introduced type parameter.
    /// </summary>
    public class DuplicateCodeBlockMatchingWithResolving : DuplicateCodeBlockMatching {

        public DuplicateCodeBlockMatchingWithResolving(CodeDifferences codeDifferences, DuplicateCodeBlock firstBlock, DuplicateCodeBlock secondBlock) : base(codeDifferences, firstBlock, secondBlock) {}

        /// <summary>
        /// Resolves each expression's declaration and tries the rules in order; the first rule that
        /// applies decides. Two null expressions pass, and exactly one null fails.
        /// </summary>
        protected override bool CheckDeclarations(IExpression firstExpr, IExpression secondExpr) {
            if (firstExpr == null && secondExpr == null)
                return true;
            if (firstExpr == null || secondExpr == null)
                return false;

            ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;
            IElement firstDeclaration = firstExpr.GetDeclaration(false);
            IElement secondDeclaration = secondExpr.GetDeclaration(false);

            IMemberElement firstMember = firstDeclaration as IMemberElement;
            IMemberElement secondMember = secondDeclaration as IMemberElement;
            // Neither side resolves to a member. Two type parameters match when their constraints
            // agree, and they are registered when the blocks differ. Any other pair of non-member
            // declarations passes, including two unresolved ones, and the children then decide.
            if ((firstMember == null) && (secondMember == null)) {
                ITypeParameter firstTypeParameter = firstDeclaration as ITypeParameter;
                ITypeParameter secondTypeParameter = secondDeclaration as ITypeParameter;
                if ((firstTypeParameter != null) && (secondTypeParameter != null)) {
                    if (ConstraintsAreEqual(firstDeclaration, secondDeclaration, firstTypeParameter, secondTypeParameter)) {
                        if ((_CodeDifferences != null) && (_FirstBlock != _SecondBlock)) {
                            _CodeDifferences.AddTypeParameter(_FirstBlock, firstExpr);
                            _CodeDifferences.AddTypeParameter(_SecondBlock, secondExpr);
                        }
                    }
                    else
                        return false;
                }
                return true;
            }
            else if ((firstMember == null) || (secondMember == null))
                return false;

            IFieldElement firstField = firstMember as IFieldElement;
            IFieldElement secondField = secondMember as IFieldElement;
            // Fields of each block's own type, as judged by IsCurrentTypeField, match without
            // their names being compared. They are recorded as field references together with
            // their type parameters.
            if (IsCurrentTypeField(firstField, _FirstBlock) && IsCurrentTypeField(secondField, _SecondBlock)) {
                if (_CodeDifferences != null) {
                    _CodeDifferences.AddFieldReference(_FirstBlock, firstExpr);
                    _CodeDifferences.AddFieldReference(_SecondBlock, secondExpr);
                    _CodeDifferences.AddTypeParametersFromMember(_FirstBlock, firstField);
                    _CodeDifferences.AddTypeParametersFromMember(_SecondBlock, secondField);
                }
                return true;
            }

            ITypeElement firstType = firstMember as ITypeElement;
            ITypeElement secondType = secondMember as ITypeElement;
            // Two types match only if TypeComparer finds them equal; unequal types skip every
            // later rule and fail.
            if ((firstType != null) && (secondType != null)) {
                if (TypeComparer.TypesAreEqual(resolver, firstType, secondType))
                    return true;
            }
            else if (LiteModelUtils.ExtensiveDeclarationsMatch(resolver, firstMember, secondMember)) {
                // Declarations judged equal by ExtensiveDeclarationsMatch pass. When the blocks
                // differ and both are static dependencies of their current type, they are also
                // recorded as field references with their type parameters.
                if ((_FirstBlock != _SecondBlock) &&
                    Helper.IsCurrentTypeStaticDependency(firstDeclaration, _FirstBlock) &&
                     Helper.IsCurrentTypeStaticDependency(secondDeclaration, _SecondBlock) &&
                    _CodeDifferences != null) {
                    _CodeDifferences.AddFieldReference(_FirstBlock, firstExpr);
                    _CodeDifferences.AddFieldReference(_SecondBlock, secondExpr);
                    _CodeDifferences.AddTypeParametersFromMember(_FirstBlock, firstDeclaration);
                    _CodeDifferences.AddTypeParametersFromMember(_SecondBlock, secondDeclaration);
                }
                return true;
            }
            else if (IsDeclarationsInCurrentScope(firstMember, secondMember))
                return true;
            else if ((_CodeDifferences != null) && 
                _CodeDifferences.IsDependencyMember(resolver, _FirstBlock, firstMember) &&
                _CodeDifferences.IsDependencyMember(resolver, _SecondBlock, secondMember)) {
                // Members that both blocks depend on must have matching names, compared
                // case-sensitively only for case-sensitive languages. If either member has
                // parameters, their signatures must match as well.
                if (!LiteModelUtils.NamesMatch(firstMember, secondMember, ParserServices.IsCaseSensitiveLanguage(firstExpr)))
                    return false;
                IWithParameters firstWithParameters = firstMember as IWithParameters;
                IWithParameters secondWithParameters = secondMember as IWithParameters;
                if (firstWithParameters == null && secondWithParameters == null)
                    return true;
                return SignatureHelper.SignaturesMatch(resolver, firstWithParameters, secondWithParameters);
            }
            else {
                // Members that implement an interface member pass when, on both sides, they are
                // reached through a source that resolves to a parameter.
                IWithSource firstWithSource = firstExpr as IWithSource;
                IWithSource secondWithSource = secondExpr as IWithSource;
                if ((firstWithSource != null) && (secondWithSource != null)) {
                    IExpression firstSource = firstWithSource.Source;
                    IExpression secondSource = secondWithSource.Source;
                    if ((firstSource != null) && (secondSource != null)) {
                        IParameterElement firstParameter = firstSource.GetDeclaration(false) as IParameterElement;
                        IParameterElement secondParameter = secondSource.GetDeclaration(false) as IParameterElement;
                        if ((firstParameter != null) && (secondParameter != null) && SourceModelUtils.IsInterfaceImplementedMember(firstMember) && SourceModelUtils.IsInterfaceImplementedMember(secondMember))
                            return true;
                    }
                }

                // When both blocks are whole methods and each expression refers to its own block's
                // method, the references are recorded as recursive calls.
                if (_FirstBlock.IsWholeMethodBlock && _SecondBlock.IsWholeMethodBlock)
                {
                    if (Helper.MembersAreEqual(firstMember, _FirstBlock.OriginalBlockMethod as IMemberElement) &&
                        Helper.MembersAreEqual(secondMember, _SecondBlock.OriginalBlockMethod as IMemberElement))
                    {
                        _CodeDifferences.AddRecursiveCall(_FirstBlock, firstExpr);
                        _CodeDifferences.AddRecursiveCall(_SecondBlock, secondExpr);
                        return true;
                    }
                }

                // Parameterless constructions of different types, for example new A() and new B(),
                // match by introducing a type parameter for the two object types.
                IObjectCreationExpression firstObjectCreationExpr = firstExpr as IObjectCreationExpression;
                IObjectCreationExpression secondObjectCreationExpr = secondExpr as IObjectCreationExpression;
                if (firstObjectCreationExpr != null && secondObjectCreationExpr != null &&
                    firstObjectCreationExpr.Arguments.Count == 0 && secondObjectCreationExpr.Arguments.Count == 0)
                {
                    _CodeDifferences.AddIntroducedTypeParameter(_FirstBlock, firstObjectCreationExpr.ObjectType, _SecondBlock, secondObjectCreationExpr.ObjectType);
                    return true;
                }

                // A type reference that is the constructed type of its parent creation expression
                // also introduces a type parameter, even when that constructor takes arguments.
                IObjectCreationExpression firstObjectCreationExpr2 = firstExpr.Parent as IObjectCreationExpression;
                IObjectCreationExpression secondObjectCreationExpr2 = secondExpr.Parent as IObjectCreationExpression;
                if (firstObjectCreationExpr2 != null && secondObjectCreationExpr2 != null &&
                    firstObjectCreationExpr2.ObjectType == firstExpr && secondObjectCreationExpr2.ObjectType == secondExpr)
                {
                    Helper.AddIntroducedTypeParameter(_CodeDifferences, _FirstBlock, _SecondBlock, firstExpr as TypeReferenceExpression, secondExpr as TypeReferenceExpression);
                    return true;
                }

                // The same applies to the target type of a parent conditional type cast.
                IConditionalTypeCast firstConditionalTypeCast = firstExpr.Parent as IConditionalTypeCast;
                IConditionalTypeCast secondConditionalTypeCast = secondExpr.Parent as IConditionalTypeCast;
                if ((firstConditionalTypeCast != null) && (secondConditionalTypeCast != null) &&
                    firstConditionalTypeCast.RightSide == firstExpr && secondConditionalTypeCast.RightSide == secondExpr)
                {
                    Helper.AddIntroducedTypeParameter(_CodeDifferences, _FirstBlock, _SecondBlock, firstExpr as TypeReferenceExpression, secondExpr as TypeReferenceExpression);
                    return true;
                }

                // The same applies to the declared type of a parent variable declaration
                // statement.
                IVariableDeclarationStatement firstVariableDecl = firstExpr.Parent as IVariableDeclarationStatement;
                IVariableDeclarationStatement secondVariableDecl = secondExpr.Parent as IVariableDeclarationStatement;
                if (firstVariableDecl != null && secondVariableDecl != null
                    && firstVariableDecl.Type == firstExpr && secondVariableDecl.Type == secondExpr)
                {
                    Helper.AddIntroducedTypeParameter(_CodeDifferences, _FirstBlock, _SecondBlock, firstExpr as TypeReferenceExpression, secondExpr as TypeReferenceExpression);
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// The same declaration passes at once. Otherwise the constraint lists must have equal
        /// length and match by position: class, struct and new() constraints by kind, and named
        /// constraints by kind and equal type. A constraint of any other kind is not compared.
        /// </summary>
        static bool ConstraintsAreEqual(IElement firstDeclaration, IElement secondDeclaration, ITypeParameter firstTypeParameter, ITypeParameter secondTypeParameter) {
            if (firstDeclaration == secondDeclaration)
                return true;
            ITypeParameterConstraintCollection firstConstraints = firstTypeParameter.Constraints;
            ITypeParameterConstraintCollection secondConstraints = secondTypeParameter.Constraints;
            if ((firstConstraints == null) && (secondConstraints == null))
                return true;
            if ((firstConstraints == null) || (secondConstraints == null))
                return false;
            if (firstConstraints.Count != secondConstraints.Count)
                return false;
            for (int i = 0; i < firstConstraints.Count; i++) {
                ITypeParameterConstraint firstConstraint = firstConstraints[i];
                ITypeParameterConstraint secondConstraint = secondConstraints[i];
                if (firstConstraint is IClassTypeParameterConstraint) {
                    if (!(secondConstraint is IClassTypeParameterConstraint))
                        return false;
                }
                else if (firstConstraint is IStructTypeParameterConstraint) {
                    if (!(secondConstraint is IStructTypeParameterConstraint))
                        return false;
                }
                else if (firstConstraint is INewTypeParameterConstraint) {
                    if (!(secondConstraint is INewTypeParameterConstraint))
                        return false;
                }
                else if (firstConstraint is INamedTypeParameterConstraint) {
                    if (!(secondConstraint is INamedTypeParameterConstraint))
                        return false;
                    ITypeReferenceExpression firstTypeRef = ((INamedTypeParameterConstraint)firstConstraint).TypeReference;
                    ITypeReferenceExpression secondTypeRef = ((INamedTypeParameterConstraint)secondConstraint).TypeReference;
                    if (!TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, firstTypeRef, secondTypeRef))
                        return false;
                }
            }
            return true;
        }

        /// <summary>
        /// Unlike the base, differing literals match on the recording pass. PartialMatch and
        /// DifferentPrimitivesUsed are flagged and both literals are registered as differences, so
        /// x + 1 and x + 2 can still be duplicates. On a dry run they fail.
        /// </summary>
        protected override bool CheckPrimitiveExpressionMatch(IPrimitiveExpression firstPrimitiveExpression,
                                                              IPrimitiveExpression secondPrimitiveExpression,
                                                              bool setMatchResult) {
            if (firstPrimitiveExpression == null || secondPrimitiveExpression == null)
                return false;
            if (Object.Equals(firstPrimitiveExpression.Value, secondPrimitiveExpression.Value) && firstPrimitiveExpression.IsVerbatimString == secondPrimitiveExpression.IsVerbatimString)
                return true;
            if (setMatchResult) {
                SetMatchResult(MatchResult.PartialMatch);
                SetMatchResult(MatchResult.DifferentPrimitivesUsed);
                if (_CodeDifferences != null) {
                    _CodeDifferences.AddDifferenceExpression(_FirstBlock, firstPrimitiveExpression);
                    _CodeDifferences.AddDifferenceExpression(_SecondBlock, secondPrimitiveExpression);
                }
                return true;
            }
            return false;
        }

        /// <summary>
        /// A non-local field counts when the type containing the block's original method Is the
        /// field's declaring type. Any missing link gives false.
        /// </summary>
        private bool IsCurrentTypeField(IFieldElement field, DuplicateCodeBlock block) {
            if (field == null || field.IsLocal || block == null)
                return false;
            ITypeElement parentType = field.ParentType;
            if (parentType == null)
                return false;
            IElement originalBlockMethod = block.OriginalBlockMethod;
            if (originalBlockMethod == null)
                return false;
            ITypeElement currentType = originalBlockMethod.ParentType;
            if (currentType == null)
                return false;
            return currentType.Is(parentType);
        }
    }
    #endregion

}
