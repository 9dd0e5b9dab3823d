/*
 * Represents one place where duplicated code will be replaced by a call to a consolidated method.
 * It holds the range and file to replace and a syntax element (Reference) whose method call gets
 * rewritten. Consolidate aligns two calling sides' argument lists by mutating both: it copies
 * missing trailing arguments and matching variable declarations into the shorter call, then
 * mirrors argument directions position by position. SimplifyQualifiers gets a qualified method
 * reference from a ConsolidationDeclaration, attaches type arguments to it and stores it, and the
 * Reference getter substitutes it into the element on each read. AddShouldReturn adds header and
 * footer statements and an out argument so the caller can return early.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Controls.Utils;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public class ConsolidationCallingSide {
        string _LanguageID;
        /// <summary>
        /// Set only through SetReferenceQualifier; while non-null, every read of Reference swaps it
        /// into _Reference in place of the current method reference.
        /// </summary>
        MethodReferenceExpression _FullQualifier;
        ITypeElement _ParentType;
        IMethodElement _ParentMethod;
        bool _IsStaticSource;
        public SourceRange ReplaceRange;
        public string FileName;
        LanguageElement _Reference = null;
        /// <summary>
        /// Elements meant to go before the replaced code; AddShouldReturn adds its flag variable
        /// here.
        /// </summary>
        public LanguageElementCollection HeaderElements = new LanguageElementCollection();
        /// <summary>
        /// Elements meant to go after the replaced code; AddShouldReturn adds its conditional
        /// return here.
        /// </summary>
        public LanguageElementCollection FooterElements = new LanguageElementCollection();
        public string SourceNamespaceName;
        /// <summary>
        /// Created on first read by TypeDeclarationTypeArguments, so the properties never return
        /// null.
        /// </summary>
        TypeReferenceExpressionCollection _TypeDeclarationTypeArguments;
        TypeReferenceExpressionCollection _MethodDeclarationTypeArguments;

        public ConsolidationCallingSide(SourceRange replaceRange, string fileName, LanguageElement callingSide){
            ReplaceRange = replaceRange;
            FileName = fileName;
            Reference = callingSide;
            // The language ID is taken from the calling element itself rather than passed in.
            LanguageId = ParserServices.LanguageService.GetLanguageID(callingSide);
        }

        /// <summary>
        /// Wraps arg in place inside its parent, so plain x with Out becomes out x. Detail nodes
        /// and ordinary nodes are replaced through different calls, so the branch picks the one
        /// matching how arg is held.
        /// </summary>
        void ReplaceArgumentDirection(Expression arg, ArgumentDirection direction) {
            LanguageElement parent = arg.Parent;
            if (arg.IsDetailNode) {
                ((LanguageElement)parent).ReplaceDetailNode(arg, new ArgumentDirectionExpression(direction, arg));
            }
            else {
                ((LanguageElement)parent).ReplaceNode(arg, new ArgumentDirectionExpression(direction, arg));
            }
        }

        /// <summary>
        /// Brings the shorter call up to the longer call's argument count by appending clones of
        /// the extra trailing arguments. It also gathers, from bigReference, variable declarations
        /// named like those arguments so they can precede the shorter call. Example: big list {int
        /// c; F(a, b, out c)} and small F(a, b): the loop starts at i = 2, clones out c into the
        /// small call, finds int c, and the small side's Reference becomes {int c; F(a, b, out c)}.
        /// </summary>
        void AddMissingArgumentsAndOutParameterDeclarations(ExpressionCollection bigCollection, ExpressionCollection smallCollection, 
                            LanguageElement bigReference, LanguageElement smallReference,
                            ConsolidationCallingSide callingSide) {
            if (bigCollection.Count == 0)
                return;
            MethodReferenceExpression smallMethodReference = Helper.GetReferenceExpression(smallReference);
            if (smallMethodReference == null)
                return;
            // If the call's parent does not take arguments, nothing is appended, but declarations
            // are still collected.
            IHasArguments iSmallMethodReference = smallMethodReference.Parent as IHasArguments;

            LanguageElementCollection outParameterDeclarations = new LanguageElementCollection();
            // With no arguments on the small side, every argument of the big call is copied.
            if (smallCollection.Count == 0) {
                foreach (Expression argument in bigCollection) {
                    LanguageElement declaration = FindDeclarationByName(bigReference, Helper.GetArgumentName(argument));
                    if (declaration != null)
                        outParameterDeclarations.Add(declaration);
                    if (iSmallMethodReference != null)
                        iSmallMethodReference.AddArgument(((LanguageElement)argument).Clone() as Expression);
                }
            }
            else {
                for (int i = smallCollection.Count;  i<bigCollection.Count; i++) {
                    Expression argument = bigCollection[i];
                    if (iSmallMethodReference != null)
                        iSmallMethodReference.AddArgument(((LanguageElement)argument).Clone() as Expression);
                    LanguageElement declaration = FindDeclarationByName(bigReference, Helper.GetArgumentName(argument));
                    if (declaration != null)
                        outParameterDeclarations.Add(declaration);
                }
            }
            smallCollection = Helper.GetArguments(smallMethodReference);
            if (smallReference != null && outParameterDeclarations.Count > 0) {
                // An existing list receives the declarations at position 0, ahead of its nodes;
                // any other element is wrapped in a new list after the declarations.
                ElementList declarationList = smallReference as ElementList;
                if (declarationList != null) {
                    // The declaration elements are inserted as found in bigReference, not cloned.
                    declarationList.InsertNodes(0, outParameterDeclarations);
                } 
                else {
                    LanguageElementCollection newList = new LanguageElementCollection();
                    newList.AddRange(outParameterDeclarations);
                    newList.Add(smallReference);
                    declarationList = new ElementList(newList, false);
                }
                // Reference is replaced only when at least one declaration was found.
                callingSide.Reference = declarationList;
            }
        }

        /// <summary>
        /// Looks only at the direct nodes of an ElementList and returns the first BaseVariable with
        /// exactly that name. An empty name, a null reference or a non-list reference gives null.
        /// </summary>
        LanguageElement FindDeclarationByName(LanguageElement bigReference, string argumentName) {
            if (!string.IsNullOrEmpty(argumentName) && bigReference != null && bigReference is ElementList) {
                foreach (LanguageElement declaration in bigReference.Nodes) {
                    if ((declaration is BaseVariable) && (declaration.Name == argumentName))
                        return declaration;
                }
            }
            return null;
        }

        /// <summary>
        /// Every path returns the passed calling side; the work is done by mutating both sides.
        /// "small" starts as the passed side and "big" as this one, and which is really longer is
        /// decided below. If either method reference or argument collection is missing, nothing
        /// changes.
        /// </summary>
        public ConsolidationCallingSide Consolidate(ConsolidationCallingSide callingSide) {
            MethodReferenceExpression smallCallingSideFullQualifier = Helper.GetReferenceExpression(callingSide.Reference);
            if (smallCallingSideFullQualifier == null)
                return callingSide;
            MethodReferenceExpression bigCallingSideFullQualifier = Helper.GetReferenceExpression(this.Reference);
            if (bigCallingSideFullQualifier == null)
                return callingSide;

            ExpressionCollection smallArguments = Helper.GetArguments(smallCallingSideFullQualifier);
            if (smallArguments == null)
                return callingSide;
            ExpressionCollection bigArguments = Helper.GetArguments(bigCallingSideFullQualifier);
            if (bigArguments == null)
                return callingSide;

            // The side with more arguments is the source and the other receives copies; the
            // receiving side is passed last so its Reference can take the new declarations.
            if (smallArguments.Count > bigArguments.Count)
                AddMissingArgumentsAndOutParameterDeclarations(smallArguments, bigArguments, callingSide.Reference, Reference, this);
            else if (smallArguments.Count < bigArguments.Count)
                AddMissingArgumentsAndOutParameterDeclarations(bigArguments, smallArguments, Reference, callingSide.Reference, callingSide);

            // Direction matching works on positional pairs, so if the counts read from these
            // collections still differ, alignment is skipped.
            if (smallArguments.Count != bigArguments.Count)
                return callingSide;

            // Where exactly one side has a direction wrapper, the other side's argument is wrapped
            // with the same direction. Example: small x and big ref x make small ref x. If both or
            // neither are wrapped, nothing changes, even when the two directions differ.
            for (int i = 0; i < smallArguments.Count; i++) {
                ArgumentDirectionExpression smallArgExpression = smallArguments[i] as ArgumentDirectionExpression;
                ArgumentDirectionExpression bigArgExpression = bigArguments[i] as ArgumentDirectionExpression;
                if ((smallArgExpression != null) || (bigArgExpression != null)) {
                    if ((smallArgExpression == null) || (bigArgExpression == null)) {
                        if (smallArgExpression == null && bigArgExpression != null)
                            ReplaceArgumentDirection(smallArguments[i], bigArgExpression.Direction);
                        else if (smallArgExpression != null && bigArgExpression == null)
                            ReplaceArgumentDirection(bigArguments[i], smallArgExpression.Direction);
                    }
                }
            }

            return callingSide;
        }

        /// <summary>
        /// Clears the argument list of the call holding genericReference and refills it with the
        /// given expressions as they are, without cloning. Does nothing if the reference is null or
        /// its parent takes no arguments.
        /// </summary>
        void ReplaceArguments(MethodReferenceExpression genericReference, ExpressionCollection genericArguments) {
            if (genericReference == null)
                return;
            IHasArguments hasArguments = genericReference.Parent as IHasArguments;
            if (hasArguments != null) {
                hasArguments.Arguments.Clear();
                foreach (Expression genericArgument in genericArguments) {
                    hasArguments.AddArgument(genericArgument);
                }
            }
        }

        /// <summary>
        /// Appends to the call that holds this side's method reference; if none is found, the
        /// argument is dropped without error.
        /// </summary>
        public void AddArgument(Expression newArgument) {
            MethodReferenceExpression mre = Helper.GetReferenceExpression(Reference);
            if (mre == null)
                return;
            IHasArguments hasArguments = mre.Parent as IHasArguments;
            if (hasArguments != null) {
                hasArguments.AddArgument(newArgument);
            }
        }

        /// <summary>
        /// Runs in two passes so the indexes all refer to the original list. Example: arguments a,
        /// b, c with indexes [0, 2] collect a and c first. Removing by index one at a time would
        /// shift c to index 1 after a is gone. Indexes at or past the argument count are skipped.
        /// </summary>
        internal void RemoveArguments(List<int> indexesToRemove) {
            MethodReferenceExpression mre = Helper.GetReferenceExpression(Reference);
            if (mre == null)
                return;
            IHasArguments hasArguments = mre.Parent as IHasArguments;
            if (hasArguments != null) {
                LanguageElementCollection elementsToRemove = new LanguageElementCollection();
                for(int i = 0; i < indexesToRemove.Count; i++) { 
                    int index = indexesToRemove[i];
                    if (index < hasArguments.ArgumentsCount) {
                        Expression argument = hasArguments.Arguments[index];
                        if (argument != null)
                            elementsToRemove.Add(argument);
                    }
                }
                for (int i = 0; i < elementsToRemove.Count; i++) {
                    Expression argument = elementsToRemove[i] as Expression;
                    hasArguments.Arguments.Remove(argument);
                }
            }
        }

        /// <summary>
        /// These overloads fill in defaults down the chain: no target file, an empty point, an
        /// empty root namespace and useExistingDeclaration false.
        /// </summary>
        public void SimplifyQualifiers(ConsolidationDeclaration declaration) {
            SimplifyQualifiers(null, SourcePoint.Empty, declaration);
        }

        public void SimplifyQualifiers(SourceFile targetFile, SourcePoint targetPoint, ConsolidationDeclaration declaration) {
            SimplifyQualifiers(targetFile, targetPoint, declaration, string.Empty);
        }

        public void SimplifyQualifiers(SourceFile targetFile, SourcePoint targetPoint, ConsolidationDeclaration declaration, string rootNamespaceName) {
            SimplifyQualifiers(targetFile, targetPoint, declaration, rootNamespaceName, false);
        }

        public void SimplifyQualifiers(SourceFile targetFile, SourcePoint targetPoint, ConsolidationDeclaration declaration, string rootNamespaceName, bool useExistingDeclaration) {
            // The name is cleaned of text commands before the declaration builds the qualified
            // reference.
            string methodName = Helper.CleanUpNameFromTextCommands(declaration.MethodName);

            MethodReferenceExpression newMethodFullQualifier = declaration.GetCallingSideFullQualifier(targetFile, targetPoint, SourceNamespaceName, methodName, rootNamespaceName, useExistingDeclaration, this);

// Add type arguments (if they exist).
            AddTypeArgumentsIfRequired(targetFile, targetPoint, newMethodFullQualifier);

            // Only stored here; the syntax tree changes on the next read of Reference.
            SetReferenceQualifier(newMethodFullQualifier);
        }

        /// <summary>
        /// Type-level arguments go on the qualifier, the type part of the reference, and
        /// method-level arguments go on the method reference itself. Each is simplified for the
        /// target file and point. Existing arguments are cleared first so repeated calls do not
        /// pile up, and an empty collection leaves them as they are.
        /// </summary>
        private void AddTypeArgumentsIfRequired(SourceFile targetFile, SourcePoint targetPoint, MethodReferenceExpression methodFullQualifier) {
// If the declaration was not generic, we might need to add type arguments.
            if (methodFullQualifier == null)
                return;

            TypeReferenceExpressionCollection typeDeclTypeArguments = TypeDeclarationTypeArguments;
            if (typeDeclTypeArguments != null && typeDeclTypeArguments.Count > 0) {
                ReferenceExpressionBase qualifier = methodFullQualifier.Qualifier as ReferenceExpressionBase;
                if (qualifier != null) {
                    qualifier.TypeArguments.Clear();
                    foreach (TypeReferenceExpression typeRef in TypeDeclarationTypeArguments) {
                        TypeReferenceExpression simplifiedTypeRef = Helper.GetSimplifiedTypeReference(targetFile, targetPoint, typeRef);
                        qualifier.TypeArguments.Add(simplifiedTypeRef);
                    }
                }
            }

            TypeReferenceExpressionCollection methodDeclTypeArguments = MethodDeclarationTypeArguments;
            if (methodDeclTypeArguments != null && methodDeclTypeArguments.Count > 0) {
                methodFullQualifier.TypeArguments.Clear();
                foreach (TypeReferenceExpression typeRef in methodDeclTypeArguments) {
                    TypeReferenceExpression simplifiedTypeRef = Helper.GetSimplifiedTypeReference(targetFile, targetPoint, typeRef);
                    methodFullQualifier.TypeArguments.Add(simplifiedTypeRef);
                }
            }
        }

        public void SetReferenceQualifier(MethodReferenceExpression fullQualifier) {
            _FullQualifier = fullQualifier;
        }

        /// <summary>
        /// Public is always callable. Otherwise the declaring TypeDeclaration is required:
        /// protected is allowed when ParentType.Is reports true for it, and private only when it is
        /// the same object as ParentType. Any other visibility value returns false.
        /// </summary>
        public bool HasValidVisibilityToCall(Method declaration) {
            if (declaration == null)
                return false;
            MemberVisibility methodVisibility = declaration.Visibility;

            //public member 
            if (methodVisibility == MemberVisibility.Public) {
                return true;
            }
            TypeDeclaration parentTypeDeclarationSecond = declaration.GetParentTypeDeclaration() as TypeDeclaration;
            if (parentTypeDeclarationSecond == null)
                return false;

            //protected member of a base type
            if (ParentType.Is(parentTypeDeclarationSecond) && methodVisibility == MemberVisibility.Protected)
                return true;

            //private member of the same type
            if (ParentType == parentTypeDeclarationSecond && methodVisibility == MemberVisibility.Private)
                return true;
            return false;
        }

        /// <summary>
        /// Only Reference is deep-copied. Header and footer elements, parent type and method,
        /// stored qualifier, type arguments and namespace are not carried over. Reading Reference
        /// here first applies any stored qualifier to the original.
        /// </summary>
        public ConsolidationCallingSide Clone() {
            LanguageElement clonedRef = ((LanguageElement)Reference).Clone() as LanguageElement;
            return new ConsolidationCallingSide(this.ReplaceRange, this.FileName, clonedRef);
        }

        /// <summary>
        /// The getter has a side effect: on each read with a stored qualifier, the element's
        /// current method reference is replaced with it. The setter stores the value as given.
        /// </summary>
        public LanguageElement Reference {
            get {
                if (_Reference != null && _FullQualifier != null) {
                    MethodReferenceExpression referenceExpression = Helper.GetReferenceExpression(_Reference);
                    if (referenceExpression != null)
                        LanguageElement.ReplaceChildElement(referenceExpression, _FullQualifier);
                }
                return _Reference;
            }
            set {
                _Reference = value;
            }
        }

        public ITypeElement ParentType {
            get { return _ParentType; }
            set { _ParentType = value; }
        }

        public IMethodElement ParentMethod {
            get { return _ParentMethod; }
            set { _ParentMethod = value; }
        }

        public bool IsStaticSource {
            get { return _IsStaticSource; }
            set { _IsStaticSource = value; }
        }

        public string LanguageId {
            get { return _LanguageID; }
            set { _LanguageID = value; }
        }
        public DuplicateCodeBlock DuplicateBlock { get; set; }

        /// <summary>
        /// Builds early-return plumbing. For an int method F with free names, the header gets a
        /// flag variable typed like shouldReturnParam, and the call gains out shouldReturn. The
        /// footer gets if (shouldReturn) return result;, and the call is replaced by int result =
        /// F(..., out shouldReturn). For a void method the footer returns nothing and no result
        /// variable is made.
        /// </summary>
        internal void AddShouldReturn(ConsolidationDeclaration declaration, Param shouldReturnParam) {
            if (declaration == null)
                return;
            if (shouldReturnParam == null)
                return;

            // Names are made unique within the method or property enclosing the target location;
            // the scope is null if that location cannot be resolved.
            LanguageElement nameScopeRoot = GetTargetReferenceScopeElement();
            string shouldReturnName = NameCollision.GetUniqueNameInsideScope(nameScopeRoot, "shouldReturn");
            Variable shouldReturnVar = new Variable(shouldReturnParam.MemberType, shouldReturnName);
            HeaderElements.Add(shouldReturnVar);
            ArgumentDirectionExpression outArg = new ArgumentDirectionExpression(ArgumentDirection.Out, new ElementReferenceExpression(shouldReturnName));
            // The out argument is added before the call is cloned for the result variable, so the
            // clone already includes it.
            AddArgument(outArg);

            Expression newResultExpression = null;

            Method declMethod = declaration.GetMethodDeclaration();
            MethodCallExpression methodCall = GetMethodCallExpression();
            InitializedVariable resultVariable = null;
            if (!Helper.IsVoidMethod(declMethod) && methodCall != null) {
                TypeReferenceExpression newRefType = declMethod.MemberTypeReference.Clone() as TypeReferenceExpression;
                string resultName = NameCollision.GetUniqueNameInsideScope(nameScopeRoot, "result");
                resultVariable = new InitializedVariable(resultName);
                resultVariable.MemberTypeReference = newRefType;
                resultVariable.Expression = methodCall.Clone() as MethodCallExpression;
                newResultExpression = new ElementReferenceExpression(resultVariable.Name);
            }

            LanguageElementCollection ifBody = new LanguageElementCollection();
            Return returnStatement = new Return(newResultExpression);
            ifBody.Add(returnStatement);
            If ifStatement = new If(new ElementReferenceExpression(shouldReturnName), ifBody);
            FooterElements.Add(ifStatement);

            // If the call's parent is itself nested, that parent is swapped for the result
            // variable directly. Otherwise the element is looked up among Reference's direct
            // nodes, nodes are removed from that index and the variable is inserted there. Failing
            // that, if Reference is the element, Reference becomes the variable.
            if (methodCall != null && resultVariable != null) {
                LanguageElement parentCsIsVariable = methodCall.Parent ?? methodCall;
                if (parentCsIsVariable.Parent != null) {
                    LanguageElement.ReplaceChildElement(methodCall.Parent, resultVariable);
                    return;
                }

                int index = Reference.Nodes.IndexOf(parentCsIsVariable);
                if (index >= 0) {
                    Reference.RemoveNodesFromIndex(index);
                    Reference.InsertNode(index, resultVariable);
                } else if (Reference == parentCsIsVariable) {
                    Reference = resultVariable;
                }
            }
        }

        /// <summary>
        /// Resolves the active solution, then the file by FileName, then the node at the start of
        /// ReplaceRange, then its enclosing method or property. A missing step gives null.
        /// </summary>
        private LanguageElement GetTargetReferenceScopeElement() {

            SolutionElement solution = ParserServices.SourceModelService.ActiveSolution;
            if (solution == null)
                return null;
            SourceFile targetSourceFile = solution.FindSourceFile(FileName);
            if (targetSourceFile == null)
                return null;
            LanguageElement targetElement = targetSourceFile.GetNodeAt(ReplaceRange.Start);
            if (targetElement == null)
                return null;
            return targetElement.GetParentMethodOrProperty();
        }

        /// <summary>
        /// Returns Reference itself when it is a call; otherwise it searches Reference's children
        /// for a MethodCallExpression.
        /// </summary>
        MethodCallExpression GetMethodCallExpression() {
            if (Reference == null)
                return null;
            if (Reference is MethodCallExpression)
                return Reference as MethodCallExpression;
            MethodCallExpression methodCall = Reference.FindChildByElementType(LanguageElementType.MethodCallExpression, true) as MethodCallExpression;
            if (methodCall != null)
                return methodCall;
            return null;
        }

        /// <summary>
        /// Created on first read so callers can add type arguments directly through this property.
        /// </summary>
        public TypeReferenceExpressionCollection TypeDeclarationTypeArguments { 
            get {
                if (_TypeDeclarationTypeArguments == null)
                    _TypeDeclarationTypeArguments = new TypeReferenceExpressionCollection();
                return _TypeDeclarationTypeArguments;
            }
        }

        public TypeReferenceExpressionCollection MethodDeclarationTypeArguments { 
            get {
                if (_MethodDeclarationTypeArguments == null)
                    _MethodDeclarationTypeArguments = new TypeReferenceExpressionCollection();
                return _MethodDeclarationTypeArguments;
            }
        }
    }
}
