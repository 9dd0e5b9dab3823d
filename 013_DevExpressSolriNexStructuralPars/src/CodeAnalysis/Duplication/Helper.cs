/*
 * Static helpers for consolidating duplicate code. They find method references and call arguments
 * in syntax trees, and they add and remove the «...» text-command markers placed around inserted
 * names. Type work goes through the resolver and language service in ParserServices: shortening
 * and namespace-stripping names, collecting the outside declarations an expression uses, and
 * pairing the differing parts of two type references so they can be registered as introduced type
 * parameters. They also narrow a parameter's type to the most derived type its usages need. Most
 * methods return null, an empty string or their input when an argument is null or a lookup fails,
 * so callers must check the result.
 */
using System;
using System.ComponentModel;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    [EditorBrowsable(EditorBrowsableState.Never)]
    public class Helper {
        /// <summary>
        /// Marker tokens inside generated text; the cleanup methods below remove them by exact
        /// string match, so changing a token here changes what they strip.
        /// </summary>
        public const string Caret = "«Caret»";
        public const string BlockAnchor = "«BlockAnchor»";
        public const string FieldStart = "«FieldStart»";
        public const string FieldEnd = "«FieldEnd»";
        /// <summary>
        /// Format string for MultiLink; {0} receives the linked text, and RemoveMultiLink recovers
        /// it from between the parentheses.
        /// </summary>
        public const string MultiLinkTC = "«MultiLink({0})»";

        /// <summary>
        /// Tries the cases in order: the element itself as a reference, the call in a return, a
        /// call statement, the first returned call in an element list, and last
        /// FindChildByElementType with its flag set to true.
        /// </summary>
        public static MethodReferenceExpression GetReferenceExpression(LanguageElement reference) {
            if(reference == null) return null;
            if(reference is MethodReferenceExpression) return reference as MethodReferenceExpression;
            if(reference is Return) {
                MethodCallExpression methodCallExpression = (reference as Return).Expression as MethodCallExpression;
                // Once a returned call is found, its qualifier is the answer even when the cast
                // gives null; the fallback search is not tried.
                if(methodCallExpression != null) return methodCallExpression.Qualifier as MethodReferenceExpression;
            }
            if(reference is MethodCall) return ((MethodCall)reference).Qualifier as MethodReferenceExpression;
            if(reference is ElementList) {
                // Only Return children are inspected, and the first returned call ends the loop,
                // even when its qualifier cast gives null.
                foreach(LanguageElement childNode in reference.Nodes) {
                    if(childNode is Return) {
                        MethodCallExpression methodCallExpression = (childNode as Return).Expression as MethodCallExpression;
                        if(methodCallExpression != null) return methodCallExpression.Qualifier as MethodReferenceExpression;
                    }
                }
            }
            return reference.FindChildByElementType(LanguageElementType.MethodReferenceExpression, true) as MethodReferenceExpression;
        }

        /// <summary>
        /// The arguments come from the reference's parent when that parent carries arguments;
        /// otherwise the result is null. A null reference throws when Parent is read.
        /// </summary>
        public static ExpressionCollection GetArguments(MethodReferenceExpression referenceExpression) {
            IHasArguments memberCall = referenceExpression.Parent as IHasArguments;
            if(memberCall != null) return memberCall.Arguments;
            return null;
        }

        /// <summary>
        /// For an argument wrapped in a direction node, the name is read from the wrapped
        /// expression instead of from the wrapper.
        /// </summary>
        public static string GetArgumentName(Expression argument) {
            ArgumentDirectionExpression definedDirection = argument as ArgumentDirectionExpression;
            if(definedDirection != null) {
                return definedDirection.Expression.Name;
            } else {
                return argument.Name;
            }
        }

        /// <summary>
        /// Example: MultiLink("Foo") gives "«MultiLink(Foo)»".
        /// </summary>
        public static string MultiLink(string text) {
            return String.Format(MultiLinkTC, text);
        }

        public static string RemoveMultiLink(string text) {
            // We know that our format is Multilink(SomeText)
            int firstIndex = text.IndexOf('(');
            int lastIndex = text.IndexOf(')');
            // Example: "«MultiLink(Foo)»" has '(' at index 10 and ')' at 14, so Substring(11, 3)
            // gives "Foo". Text that lacks either bracket, or that starts with '(', comes back
            // unchanged.
            if(firstIndex > 0 && lastIndex > 0) text = text.Substring(firstIndex + 1, lastIndex - firstIndex - 1);
            return text;
        }

        /// <summary>
        /// Removes only the caret and block-anchor markers; field markers are left to
        /// CleanUpNameFromFields.
        /// </summary>
        public static string CleanUpNameFromSelection(string text) {
            if(string.IsNullOrEmpty(text)) return text;
            text = text.Replace(Caret, string.Empty);
            text = text.Replace(BlockAnchor, string.Empty);
            return text;
        }

        public static string CleanUpNameFromTextCommands(string text) {
            if(string.IsNullOrEmpty(text)) return text;
            text = CleanUpNameFromSelection(text);
            text = CleanUpNameFromFields(text);
            return text;
        }

        public static string CleanUpNameFromFields(string text) {
            if(string.IsNullOrEmpty(text)) return text;
            text = text.Replace(FieldStart, string.Empty);
            text = text.Replace(FieldEnd, string.Empty);
            // Only a field start carrying exactly this description is removed; a field start with
            // any other description, as WrapIntoField can produce, stays in the text.
            text = text.Replace("«FieldStart(Enter the name of the consolidated class)»", string.Empty);
            return text;
        }

        /// <summary>
        /// Example: ("Foo", null) gives «FieldStart»Foo«FieldEnd», and ("Foo", "Name") gives
        /// «FieldStart(Name)»Foo«FieldEnd». Empty text is returned without markers.
        /// </summary>
        public static string WrapIntoField(string text, string description) {
            if(string.IsNullOrEmpty(text)) return text;
            if(string.IsNullOrEmpty(description)) return FieldStart + text + FieldEnd;
            return "«FieldStart(" + description + ")»" + text + FieldEnd;
        }

        /// <summary>
        /// Keeps the part after the last type access operator. If the operator is ".",
        /// "System.IO.Stream" gives "Stream". A name without the operator, or one that starts with
        /// it, is returned whole.
        /// </summary>
        public static string GetShortTypeName(string typeName) {
            if(string.IsNullOrEmpty(typeName)) return string.Empty;
            string typeAccessOperator = ParserServices.LanguageService.TypeAccessOperator;
            int index = typeName.LastIndexOf(typeAccessOperator);
            return index > 0 ? typeName.Substring(index + typeAccessOperator.Length) : typeName;
        }

        /// <summary>
        /// Resolves only the primary ancestor. The result is null when the type, its ancestor
        /// reference, or an ITypeElement result from resolution is missing.
        /// </summary>
        public static ITypeElement GetBaseType(ITypeElement typeElement) {
            if(typeElement == null) return null;
            ITypeReferenceExpression baseExpression = typeElement.PrimaryAncestor;
            if(baseExpression == null) return null;
            return baseExpression.Resolve(ParserServices.SourceTreeResolver) as ITypeElement;
        }

        /// <summary>
        /// Each reference inside expr is resolved to its first declaration. Repeated declarations
        /// are skipped, and so are parameters whose parent is scope itself. Of the rest, only
        /// declarations nested under scope are kept.
        /// </summary>
        public static IElementCollection GetExpressionInputParameters(IExpression expr, ISourceTreeResolver resolver, IElement scope) {
            IElementCollection collection = new IElementCollection();
            IEnumerable<IElement> enumerator = SourceModelUtils.GetElementEnumerator(expr, new ElementTypeFilter(typeof(IElementReferenceExpression)));
            foreach(IElementReferenceExpression elementReferenceExpression in enumerator) {
                IMemberElement memberDecl = resolver.FindFirstDeclaration(elementReferenceExpression) as IMemberElement;
                // A single reference that resolves to nothing, or to something other than a
                // member, makes the whole result null instead of a partial collection.
                if(memberDecl == null) return null;
                if(collection.Contains(memberDecl)) continue;
                if((memberDecl is IParameterElement) && memberDecl.Parent == scope) continue;
                if(!memberDecl.IsParentedBy(scope)) continue;
                collection.Add(memberDecl);
            }
            return collection;
        }

        /// <summary>
        /// Maps each element to its resolved type in input order, so the result lines up index by
        /// index with the input; whatever the resolver returns, including null, is added.
        /// </summary>
        public static IElementCollection GetTypes(IElementCollection collection, ISourceTreeResolver resolver) {
            if((collection == null) || (resolver == null)) return IElementCollection.Empty;
            IElementCollection res = new IElementCollection();
            foreach(IElement element in collection) {
                IElement type = resolver.ResolveElementType(element);
                res.Add(type);
            }
            return res;
        }

        /// <summary>
        /// A type declaration is shortened directly with StripNamespace. Any other element is first
        /// turned into a type reference and passed to the overload below, which is the only one
        /// that uses targetPoint.
        /// </summary>
        public static TypeReferenceExpression GetSimplifiedTypeReference(SourceFile targetFile, SourcePoint targetPoint, IElement type) {
            if(type is ITypeElement) {
                ITypeElement typeElement = (ITypeElement)type;
                string stripName = ParserServices.SourceModelService.StripNamespace(targetFile, typeElement, true);
                return new TypeReferenceExpression(stripName);
            } else {
                return GetSimplifiedTypeReference(targetFile, targetPoint, SourceModelUtils.CreateTypeReferenceExpression(type));
            }
        }

        /// <summary>
        /// Renders the reference as code, strips namespaces as they apply at targetPoint in
        /// targetFile, and wraps the resulting name in a new reference.
        /// </summary>
        public static TypeReferenceExpression GetSimplifiedTypeReference(SourceFile targetFile, SourcePoint targetPoint, TypeReferenceExpression typeRef) {
            string tcTypeName = ParserServices.LanguageService.GenerateElement(typeRef);
            tcTypeName = ParserServices.SourceModelService.StripNamespace(targetFile, targetPoint, tcTypeName);
            return new TypeReferenceExpression(tcTypeName);
        }

        /// <summary>
        /// Returns the type's name relative to its own namespace, and outputs that namespace and a
        /// reference built for the type. Example with "." as the operator: a type rendered as
        /// "My.Space.Foo" in namespace "My.Space" gives "Foo". A primitive type gives the
        /// language's simple name, and typeRef comes back null.
        /// </summary>
        public static string StripNamespaceInsideNewFile(IElement expType, out string namespaceName, out TypeReferenceExpression typeRef) {
            namespaceName = string.Empty;
            typeRef = null;
            if(expType == null) return string.Empty;
            typeRef = SourceModelUtils.CreateTypeReferenceExpression(expType);
            if(typeRef == null) return string.Empty;
            INamespaceElement typeNamesapce = GetParentNamespace(expType);
            if(typeNamesapce != null) namespaceName = typeNamesapce.FullName;

            string tempExportTypeName = ParserServices.LanguageService.GenerateElement(typeRef);
            string exportTypeName = tempExportTypeName;
            // When no parent namespace was found, the full rendered name is returned unchanged.
            if(!string.IsNullOrEmpty(namespaceName)) {
                if(PrimitiveTypeUtils.IsPrimitiveType(exportTypeName)) {
                    exportTypeName = ParserServices.LanguageService.GetSimpleTypeName(tempExportTypeName);
                    typeRef = null;
                } else if(exportTypeName.StartsWith(namespaceName)) {
                    // Skips the namespace and one operator: for "My.Space.Foo" that is 8 + 1
                    // characters, leaving "Foo".
                    exportTypeName = exportTypeName.Substring(namespaceName.Length + ParserServices.LanguageService.TypeAccessOperator.Length);
                }
            }
            return exportTypeName;
        }

        /// <summary>
        /// Searches for references to the local only inside its parent method, with the project
        /// cache turned off.
        /// </summary>
        public static IElementCollection GetVariableReferences(ILocalDeclaration localDeclaration) {
            if(localDeclaration == null) return null;
            ReferenceSearcher searcher = new ReferenceSearcher() { UseProjectCache = false };
            IElement owner = localDeclaration.ParentMethod;
            return searcher.FindLiteReferences(owner, localDeclaration);
        }

        private static INamespaceElement GetParentNamespace(IElement expType) {
            if(expType == null) return null;
            if(expType is ITypeElement) return expType.ParentNamespace;
            ITypeReferenceExpression typeReferenceExpression = expType as ITypeReferenceExpression;
            // A type reference is followed to its declaration, and the lookup runs again on that
            // type; an unresolved reference reaches the null check and gives null.
            if(typeReferenceExpression != null) return GetParentNamespace(typeReferenceExpression.GetDeclaration(false) as ITypeElement);
            return null;
        }

        /// <summary>
        /// Members match when their names, the full names of their parent types and their signature
        /// strings are all equal, so separate element instances of the same member match; a null
        /// member or parent type gives false.
        /// </summary>
        internal static bool MembersAreEqual(IMemberElement originalBlockMethod, IMemberElement referencedMember) {
            if(originalBlockMethod == null) return false;
            if(referencedMember == null) return false;
            if(originalBlockMethod.Name != referencedMember.Name) return false;
            ITypeElement originalBlockParentType = originalBlockMethod.ParentType;
            ITypeElement referencedMemberParentType = referencedMember.ParentType;
            if(originalBlockParentType == null) return false;
            if(referencedMemberParentType == null) return false;
            if(originalBlockParentType.FullName != referencedMemberParentType.FullName) return false;
            if(SignatureBuilder.GetSignature(originalBlockMethod) != SignatureBuilder.GetSignature(referencedMember)) return false;
            return true;
        }

        /// <summary>
        /// Gives the type that declares the member accessed through reference. If that type equals
        /// paramType and the member implements an interface member, the interface's type is
        /// returned instead.
        /// </summary>
        static ITypeElement GetMemberDeclarationType(IElement reference, IElement paramType) {
            IElement memberReference = GetAccessedMemberReference(reference);
            if(memberReference == null) return null;
            IMemberElement memberElement = GetMemberDeclaration(memberReference);
            if(memberElement == null) return null;
            IMemberElement interfaceMember;
            if(TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, paramType, memberElement.ParentType) &&
              SourceModelUtils.IsInterfaceImplementedMember(memberElement, out interfaceMember)) return interfaceMember.ParentType;
            return memberElement.ParentType;
        }

        /// <summary>
        /// Returns the parent only when reference is its Source, as x is in x.Foo; any other parent
        /// gives null.
        /// </summary>
        static IElement GetAccessedMemberReference(IElement reference) {
            if(reference == null) return null;
            IElement possiblyMemberAccess = reference.Parent;
            IWithSource withSource = possiblyMemberAccess as IWithSource;
            if(withSource == null) return null;
            if(withSource.Source != reference) return null;
            return possiblyMemberAccess;
        }

        static IWithParameters GetMethodCallDeclaration(IWithArguments withArguments) {
            IElement element = withArguments as IElement;
            if(element == null) return null;
            return element.GetDeclaration(false) as IWithParameters;
        }

        static IMemberElement GetMemberDeclaration(IElement memberReference) {
            if(memberReference == null) return null;
            return memberReference.GetDeclaration(false) as IMemberElement;
        }

        /// <summary>
        /// True only when reference is the locked expression itself, as x is in lock(x).
        /// </summary>
        static bool IsLockExpression(IElement reference) {
            if(reference == null) return false;
            ILockStatement lockStatement = reference.Parent as ILockStatement;
            if(lockStatement == null) return false;
            return lockStatement.Expression == reference;
        }

        /// <summary>
        /// Finds the reference among its parent's arguments by identity and resolves the type of
        /// the parameter at the same position; the second argument maps to parameters[1]. A
        /// position past the parameter count gives null.
        /// </summary>
        static IElement GetArgumentDeclarationType(IElement reference) {
            IWithArguments withArguments = reference.Parent as IWithArguments;
            if(withArguments == null) return null;
            IWithParameters callDeclaration = GetMethodCallDeclaration(withArguments);
            if(callDeclaration == null) return null;
            IParameterElementCollection parameters = callDeclaration.Parameters;
            if(parameters == null) return null;
            IExpressionCollection arguments = withArguments.Args;
            if(arguments == null) return null;
            int referenceIndex = -1;
            for(int i = 0; i < arguments.Count; i++) {
                if(reference == arguments[i]) {
                    referenceIndex = i;
                    break;
                }
            }
            if(referenceIndex < 0 || referenceIndex >= parameters.Count) return null;
            IParameterElement parameterElement = parameters[referenceIndex];
            if(parameterElement == null) return null;
            return ResolveVariableType(parameterElement);
        }

        /// <summary>
        /// Each differing pair is registered on codeDifferences by index, first block against
        /// second block. Example: List&lt;int&gt; against List&lt;long&gt; with the same template
        /// adds the one pair int and long. The result is always true.
        /// </summary>
        public static bool AddIntroducedTypeParameter(CodeDifferences codeDifferences, DuplicateCodeBlock firstBlock, DuplicateCodeBlock secondBlock, TypeReferenceExpression firstType, TypeReferenceExpression secondType) {
            List<TypeReferenceExpression> firstTypeDifferences = new List<TypeReferenceExpression>();
            List<TypeReferenceExpression> secondTypeDifferences = new List<TypeReferenceExpression>();
            FindDifferencesInTypes(firstType, secondType, firstTypeDifferences, secondTypeDifferences);
            for(int i = 0; i < firstTypeDifferences.Count; i++) {
                codeDifferences.AddIntroducedTypeParameter(firstBlock, firstTypeDifferences[i], secondBlock, secondTypeDifferences[i]);
            }
            return true;
        }

        public static void FindDifferencesInTypes(TypeReferenceExpression firstType, TypeReferenceExpression secondType, List<TypeReferenceExpression> firstTypeDifferences, List<TypeReferenceExpression> secondTypeDifferences) {
            // A null on either side records nothing.
            if(firstType == null) return;
            if(secondType == null) return;
            // After the array or nullable recursion the method returns, so only the inner pair
            // is recorded.
            if(firstType.IsArrayType && secondType.IsArrayType && firstType.Rank == secondType.Rank) {
                FindDifferencesInTypes(firstType.BaseType, secondType.BaseType, firstTypeDifferences, secondTypeDifferences);
                return;
            }
            if(firstType.IsNullable && secondType.IsNullable) {
                FindDifferencesInTypes(firstType.BaseType, secondType.BaseType, firstTypeDifferences, secondTypeDifferences);
                return;
            }

            // Generic types that resolve to the same template are compared one argument at a time,
            // recursing only into arguments that differ; Dictionary<string, int> against
            // Dictionary<string, long> records only int and long.
            if(firstType.IsGeneric && secondType.IsGeneric) {
                ISourceTreeResolver treeResolver = ParserServices.SourceTreeResolver;
                IGenericElement firstGenericElement = treeResolver.ResolveExpression(firstType) as IGenericElement;
                IGenericElement secondGenericElement = treeResolver.ResolveExpression(secondType) as IGenericElement;
                if(firstGenericElement != null && secondGenericElement != null && TypeComparer.TypesAreEqual(treeResolver, firstGenericElement.GenericTemplate, secondGenericElement.GenericTemplate)) {
                    for(int i = 0; i < firstType.TypeArguments.Count; i++) {
                        TypeReferenceExpression firstTypeArgument = firstType.TypeArguments[i];
                        TypeReferenceExpression secondTypeArgument = secondType.TypeArguments[i];
                        if(TypeComparer.TypesAreEqual(treeResolver, firstTypeArgument, secondTypeArgument)) continue;
                        FindDifferencesInTypes(firstTypeArgument, secondTypeArgument, firstTypeDifferences, secondTypeDifferences);
                    }
                    return;
                }
            }
            // Any pair not broken down above is recorded whole, even two equal non-generic types
            // passed in at the top level. Both lists grow together, so they always stay the same
            // length.
            firstTypeDifferences.Add(firstType);
            secondTypeDifferences.Add(secondType);
        }

        /// <summary>
        /// Resolves the element's declared type expression through the shared resolver.
        /// </summary>
        public static IElement ResolveVariableType(IHasType localDeclaration) {
            if(localDeclaration == null) return null;
            IElement type = ParserServices.SourceTreeResolver.ResolveExpression(localDeclaration.Type);
            return type;
        }

        /// <summary>
        /// Decides a usage type from the surrounding code: the parameter type when reference is a
        /// call argument, System.Object when it is a lock expression, and null otherwise.
        /// </summary>
        public static IElement GetExpressionUsageType(IElement reference) {
            if(reference == null) return null;

            IElement argumentType = GetArgumentDeclarationType(reference);
            if(argumentType != null) return argumentType;
            if(IsLockExpression(reference)) return ParserServices.SourceTreeResolver.ResolveCoreType(reference, "System.Object");

            return null;
        }

        public static IElement GetReferenceUsageType(IElement reference, IElement paramType) {
            if(reference == null) return null;
            // Using the reference as the source of a member access takes precedence over its use
            // as an argument or lock expression.
            ITypeElement memberType = GetMemberDeclarationType(reference, paramType);
            if(memberType != null)
                return memberType;

            return GetExpressionUsageType(reference);
        }

        /// <summary>
        /// True when firstType has a widening conversion to secondType, such as a derived class to
        /// its base.
        /// </summary>
        public static bool Is(IElement firstType, IElement secondType) {
            return TypeComparer.HasConversion(ParserServices.SourceTreeResolver, firstType, secondType, TypeConversionMode.Widening);
        }

        /// <summary>
        /// Narrows paramType to the most derived type its usages need: a usage type replaces the
        /// result when it widens to it. Usages of Object, then Stream, then FileStream end at
        /// FileStream. Between unrelated types the earlier one stays. With no references, or none
        /// resolvable, paramType is returned.
        /// </summary>
        public static IElement ResolveAccessedTypeElement(IElement paramType, IElementCollection references) {
            if(references == null || references.Count == 0) return paramType;
            IElement result = null;
            foreach(IElement reference in references) {
                IElement referenceType = GetReferenceUsageType(reference, paramType);
                if(referenceType == null) continue;
                if(result == null || Is(referenceType, result)) result = referenceType;
            }
            if(result == null) return paramType;
            return result;
        }

        /// <summary>
        /// Constructors count as void; other methods count only when their return type resolves to
        /// System.Void, so an unresolved type gives false.
        /// </summary>
        internal static bool IsVoidMethod(IMethodElement method) {
            if(method == null) return false;
            if(method.MethodType == MethodTypeEnum.Constructor) return true;
            ITypeReferenceExpression type = method.Type;
            if(type == null) return false;
            ITypeElement typeElement = type.Resolve(ParserServices.SourceTreeResolver) as ITypeElement;
            return typeElement != null && typeElement.Is("System.Void");
        }

        /// <summary>
        /// True when exp is written in place: the target of an InOut or Out argument, the left side
        /// of an assignment statement or expression, or the operand of an increment or decrement.
        /// Only the direct parent is checked, so a in a.b = 1 gives false.
        /// </summary>
        internal static bool NeedUseRefDirection(Expression exp) {
            if(exp == null) return false;
            LanguageElement parent = exp.Parent;
            if(parent == null) return false;
            ArgumentDirectionExpression argDirExp = parent as ArgumentDirectionExpression;
            if(argDirExp != null) {
                if(argDirExp.Direction == ArgumentDirection.InOut || argDirExp.Direction == ArgumentDirection.Out) {
                    if(argDirExp.Expression == exp) return true;
                }
            }
            Assignment asgmnt = parent as Assignment;
            if(asgmnt != null && asgmnt.LeftSide == exp) return true;
            AssignmentExpression asgmntExp = parent as AssignmentExpression;
            if(asgmntExp != null && asgmntExp.LeftSide == exp) return true;
            UnaryIncrement incr = parent as UnaryIncrement;
            if(incr != null && incr.Expression == exp) return true;
            UnaryDecrement decr = parent as UnaryDecrement;
            if(decr != null && decr.Expression == exp) return true;
            return false;
        }

        /// <summary>
        /// Strips a MultiLink wrapper, cuts the name at the first backtick or else at the first
        /// '(', and wraps the result again. "Foo`1" gives "«MultiLink(Foo)»", even though the input
        /// was not wrapped. With neither mark, the original typeName is returned.
        /// </summary>
        public static string GetValidNewTargetTypeName(string typeName) {
            if(string.IsNullOrEmpty(typeName)) return typeName;
            string finalTypeName = RemoveMultiLink(typeName);
            int genericTypeMarkIndex = finalTypeName.IndexOf('`');
            if(genericTypeMarkIndex > 0) return MultiLink(finalTypeName.Substring(0, genericTypeMarkIndex));
            int openingArgsBracketIndex = finalTypeName.IndexOf('(');
            if(openingArgsBracketIndex > 0) return MultiLink(finalTypeName.Substring(0, openingArgsBracketIndex));
            return typeName;
        }

        /// <summary>
        /// A generic type is rendered as code from a type reference built for it; a non-generic
        /// type, or one for which no reference can be built, uses FullName.
        /// </summary>
        public static string GetGenericTypeFullName(ITypeElement typeElement) {
            if(typeElement == null) return string.Empty;
            if(typeElement.IsGeneric) {
                TypeReferenceExpression genericTypeRef = SourceModelUtils.CreateTypeReference(typeElement);
                if(genericTypeRef != null) return ParserServices.LanguageService.GenerateExpressionCode(genericTypeRef);
            }
            return typeElement.FullName;
        }

        /// <summary>
        /// True for a static member declared directly in a type, not inside another member, when
        /// the type holding the block's original method passes Is against that declaring type; any
        /// missing piece gives false.
        /// </summary>
        internal static bool IsCurrentTypeStaticDependency(IElement declaration, DuplicateCodeBlock block) {
            if(declaration == null) return false;
            if(declaration.ParentMember != null) return false;
            if(block == null) return false;
            IMemberElement memberElement = declaration as IMemberElement;
            if(memberElement == null) return false;
            if(!memberElement.IsStatic) return false;
            ITypeElement declarationType = declaration.ParentType;
            if(declarationType == null) return false;
            IElement originalBlockMethod = block.OriginalBlockMethod;
            if(originalBlockMethod == null) return false;
            ITypeElement originalBlockType = originalBlockMethod.ParentType;
            if(originalBlockType == null) return false;
            return originalBlockType.Is(declarationType);
        }
    }
}
