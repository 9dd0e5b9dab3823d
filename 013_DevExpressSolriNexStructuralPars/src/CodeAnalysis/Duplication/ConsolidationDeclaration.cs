/*
 * Holds the declaration that consolidates duplicated code blocks, plus what is needed to insert
 * it: target file and point, type, method and namespace names, and the usings, aliases, assembly
 * and project references its body needs. Callers promote expressions that differ between
 * duplicates to parameters of the contained method, either as plain parameters or as a Func
 * delegate invoked with the block's variables. They can also align ref/out directions with a
 * calling side and add an out flag for early returns. The Position, Type and TypeName setters edit
 * the declaration tree as they run, so Declaration should be set first and Position before
 * TypeName. GetCallingSideFullQualifier then builds the method reference each duplicated site
 * calls, qualified according to Type, Position and WrapNamespace.
 */
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using System.Windows.Forms;
using DevExpress.SolriNex.CommandParser;
using System.Collections;
using EnvDTE;
using DevExpress.SolriNex.VSViewParsers;
using System.Collections.Specialized;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication
{
	public class ConsolidationDeclaration
	{
        #region Fields

        /// <summary>
        /// Maps an alias name to its full name, copied from the source file's alias list by
        /// AddRequiredAliases; it is created on first access through AliasList, as are the three
        /// lists below.
        /// </summary>
        private Dictionary<string, string> _AliasList;
        private List<string> _UsingsList;
        private List<string> _AssemblyReferences;
        private List<string> _ProjectReferences;
        private SourcePoint _InsertionPoint;
        private string _FileName;
        /// <summary>
        /// The tree being built: either a Method or a container of one, such as the Class made by
        /// PromoteToClass, from which the method and class are looked up.
        /// </summary>
        private LanguageElement _Declaration;
        /// <summary>
        /// A declaration already in the code that may be called instead of the new one; see
        /// CanUseExistingDeclaration and the useExistingDeclaration branch of
        /// GetCallingSideFullQualifier.
        /// </summary>
        private LanguageElement _ExistingDeclaration;
        private ConsolidatedDeclarationType _Type;
        private ConsolidatedDeclarationPosition _Position;
        private string _TypeName;
        private string _MethodName;
        private string _ProjectName;
        private string _NamespaceName;
        private string _AncestorName;
        private bool _WrapNamespace;
        private bool _CanCreateNewBaseClass;
        private bool _IsExpression;
        private bool _HasYieldStatements;
        /// <summary>
        /// Set once AddParameter or ConsolidateParameterDirections alters the method's parameters;
        /// from then on CanUseExistingDeclaration is false.
        /// </summary>
        private bool _DeclarationMethodSignatureChanged;

        private TypeParameterCollection _TypeDeclarationTypeParameters;
        private TypeParameterCollection _MethodDeclarationTypeParameters;

        #endregion

        #region ctors

        /// <summary>
        /// Leaves every field at its default; until Declaration is assigned, every member that
        /// edits the method returns early because no method is found.
        /// </summary>
        public ConsolidationDeclaration()
        {
        }
        /// <summary>
        /// Assigns through plain setters that do no tree editing, unlike the Type, Position and
        /// TypeName setters.
        /// </summary>
        public ConsolidationDeclaration(SourcePoint insertionPoint, string fileName, LanguageElement declaration)
		{
			InsertionPoint = insertionPoint;
			FileName = fileName;
			Declaration = declaration;
        }
        #endregion  

        public Method GetMethodDeclaration()
        {
            return GetMethodDeclaration(Declaration);
        }

        /// <summary>
        /// Returns the declaration itself when it is a Method, otherwise a Method found by
        /// FindChildByElementType, or null when there is none; every member that edits the method
        /// goes through this lookup.
        /// </summary>
        public Method GetMethodDeclaration(LanguageElement declaration)
        {
            if (declaration == null)
                return null;
            Method methodDeclaration = declaration as Method;
            if (methodDeclaration != null)
                return methodDeclaration;
            methodDeclaration = declaration.FindChildByElementType(LanguageElementType.Method) as Method;
            return methodDeclaration;
        }

        public Class GetClassDeclaration()
        {
            return GetClassDeclaration(Declaration);
        }

        /// <summary>
        /// Same lookup as GetMethodDeclaration but for a Class; null when declaration is null or
        /// holds no class.
        /// </summary>
        public Class GetClassDeclaration(LanguageElement declaration)
        {
            if (declaration == null)
                return null;
            Class classDeclaration = declaration as Class;
            if (classDeclaration != null)
                return classDeclaration;
            classDeclaration = declaration.FindChildByElementType(LanguageElementType.Class) as Class;
            return classDeclaration;
        }

        public Param AddParameter(IElement expType, string name)
        {
            return AddParameter(expType, name, ArgumentDirection.None);
        }

        /// <summary>
        /// Appends a parameter of the given type to the consolidated method and returns it, or null
        /// when the type is null, there is no method, or no type name can be obtained. The
        /// namespace stripped from the type becomes a using unless it is already listed or equals
        /// the project's root namespace. The name is made unique inside the method, so asking for
        /// 'value' twice gives two distinct names.
        /// </summary>
        public Param AddParameter(IElement expType, string name, ArgumentDirection direction)
        {
            if (expType == null)
                return null;

            Method methodDeclaration = GetMethodDeclaration();
            if (methodDeclaration == null)
                return null;

            // Namespace of the declaration, compared below with the type's namespace to decide
            // whether the replacer type reference is attached.
            string activeNamespaceName = string.Empty;
            LanguageElement declaration = Declaration;
            if (declaration != null)
            {
                Namespace activeNamespace = declaration.GetParentNamespace();
                if (activeNamespace != null)
                {
                    activeNamespaceName = activeNamespace.FullName;
                }
            }

            string expNamespaceName;
            TypeReferenceExpression replacer = null;
            string strNewTypeName = Helper.StripNamespaceInsideNewFile(expType, out expNamespaceName, out replacer);

            if (string.IsNullOrEmpty(strNewTypeName))
                return null;

            if (!string.IsNullOrEmpty(expNamespaceName))
            {
                if (!UsingsList.Contains(expNamespaceName) && !IsRootNamespace(methodDeclaration, expNamespaceName))
                    UsingsList.Add(expNamespaceName);
            }

            Param newMethodParam = new Param(strNewTypeName, NameCollision.GetUniqueNameInsideScope(methodDeclaration, name));
            // The replacer is attached only when the type's namespace differs from the
            // declaration's; otherwise the parameter keeps the plain stripped type name.
            if (replacer != null && (string.Compare(activeNamespaceName, expNamespaceName) != 0))
            {
                newMethodParam.SetMemberTypeReference(replacer); // the stripped type reference is set as a new TypeReferenceExpression
            }
            newMethodParam.Direction = direction;

            methodDeclaration.AddParameter(newMethodParam);
            // Any added parameter changes the signature, which stops reuse of ExistingDeclaration.
            _DeclarationMethodSignatureChanged = true;
            return newMethodParam;
        }

        /// <summary>
        /// Copies ref and out modifiers from the generic calling side's call onto the method's
        /// parameters, matched by position. Nothing happens unless the parameter count equals the
        /// argument count; an argument that is not a direction expression leaves its parameter
        /// untouched.
        /// </summary>
        public void ConsolidateParameterDirections(ConsolidationCallingSide genericCallingSide)
        {
            Method declaration = GetMethodDeclaration();
            if (declaration == null)
                return;

            LanguageElement genericReferenceElement = genericCallingSide.Reference;
            if (genericReferenceElement == null)
                return;

            MethodReferenceExpression referenceExpression = Helper.GetReferenceExpression(genericReferenceElement);
            if (referenceExpression == null)
                return;

            ExpressionCollection argumentList = Helper.GetArguments(referenceExpression);

            if (declaration.ParameterCount != argumentList.Count)
                return;

            for (int i = 0; i < declaration.ParameterCount; i++)
            {
                Param param = declaration.Parameters[i] as Param;
                if (param == null)
                    continue;

                ArgumentDirectionExpression argExp = argumentList[i] as ArgumentDirectionExpression;
                if (argExp == null)
                    continue;

                // Each matched parameter is removed and a clone reinserted at the same index i, so
                // parameter order is kept; a clone whose argument is neither Ref nor Out keeps the
                // original direction.
                Param paramClone = param.Clone() as Param;
                switch (argExp.Direction)
                {
                    case ArgumentDirection.Ref:
                        paramClone.Direction = ArgumentDirection.Ref;
                        break;
                    case ArgumentDirection.Out:
                        paramClone.Direction = ArgumentDirection.Out;
                        break;
                }
                declaration.RemoveParameter(param);
                declaration.InsertParameter(i, paramClone);
                // Set for every replaced parameter, even when its direction did not change.
                _DeclarationMethodSignatureChanged = true;
            }
        }

        /// <summary>
        /// Turns an expression that differs between duplicates into a parameter and replaces it in
        /// the method body, returning the replacing expression, or null when nothing was done. With
        /// no input parameters, or when wrapping into a lambda and the expression needs ref, it
        /// becomes a plain parameter. Otherwise it becomes a Func delegate parameter that is
        /// invoked with the input parameters.
        /// </summary>
        public Expression PromoteExpressionToParameter(CodeDifferences codeDifferences, Expression exp, IElement expType, DuplicateCodeBlock block, IElementCollection inputParameters, bool wrapReferencesIntoLambda)
        {
            if (exp == null || block == null)
                return null;

            ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;

            LanguageElement originalElement = DuplicateCodeBlock.GetOriginalElement(GetMethodDeclaration(), exp) as LanguageElement;
            bool needRefDirection = Helper.NeedUseRefDirection(exp);
            if (inputParameters.Count == 0 || (wrapReferencesIntoLambda && needRefDirection))
            {
                #region Sethings extracted into a method

                // i.e. RunValidation() etc.
                IElement expElement = resolver.GetDeclaration(exp);
                IFieldElement varElement = expElement as IFieldElement;

                string newParamName = GetNewParameterName(exp);

                // A property cannot be passed by ref in C#, so a ref-needing expression that
                // resolves to a property is not promoted and the body stays as it is.
                if (needRefDirection)
                {
                    if (expElement is IPropertyElement)
                        return null;
                }

                ArgumentDirection direction = needRefDirection ? ArgumentDirection.Ref : ArgumentDirection.None;
                Param newMethodParam = AddParameter(expType, newParamName, direction);
                if (newMethodParam == null)
                    return null;
                // The body now reads the new parameter by name, e.g. an expression promoted as
                // 'count' is replaced by a reference to count, or to the unique name AddParameter
                // picked.
                Expression paramRef = new ElementReferenceExpression(newMethodParam.Name);
                ReplaceElement(originalElement, paramRef);

                return paramRef;
                #endregion
            }
            else
            {
                // if we're trying to wrap references into lambda expression, we shall do it
                MethodCallExpression resultCallExp = WrapArgumentIntoLambdaExpression(codeDifferences, exp, expType, block, inputParameters);
                // Replacement happens only after the delegate parameter was added; a null result
                // leaves the body unchanged.
                if (resultCallExp == null)
                    return null;

                ReplaceElement(originalElement, resultCallExp);
                return resultCallExp;
            }
        }

        /// <summary>
        /// Builds a System.Func parameter from the name 'func', made unique by AddParameter, and
        /// returns a call to it with the block's variables as arguments. Func's generic arity is
        /// the input count plus one for the result, e.g. two input parameters resolve
        /// 'System.Func`3', filled as Func&lt;T1, T2, TResult&gt;. Returns null if that Func type
        /// cannot be resolved or the parameter cannot be added.
        /// </summary>
        private MethodCallExpression WrapArgumentIntoLambdaExpression(CodeDifferences codeDifferences, Expression exp, IElement expType, DuplicateCodeBlock block, IElementCollection inputParameters)
        {
            ISourceTreeResolver resolver = ParserServices.SourceTreeResolver;

            // Type references below are simplified against the start of the block in its first
            // file.
            SourceFile targetFile = block.OriginalParent.FirstFile as SourceFile;
            SourcePoint targetPoint = block.OriginalRange.Start;

            int paramCount = inputParameters.Count;
            ITypeElement funcTypeElement = resolver.ResolveType(exp, string.Format("System.Func`{0}", paramCount + 1)) as ITypeElement;
            if (funcTypeElement == null)
                return null;

            TypeReferenceExpressionCollection funcTypeParameters = new TypeReferenceExpressionCollection();
            IElementCollection inputParameterTypes = Helper.GetTypes(inputParameters, resolver);
            foreach (IElement inputParameterType in inputParameterTypes)
            {
                string typeParameterName;
                // An input type that Is an introduced type parameter's primary ancestor is written
                // as that type parameter rather than as its concrete type.
                bool typeParameterHasBeenIntroduced = TypeParameterHasBeenIntroduced(codeDifferences, inputParameterType as ITypeElement, out typeParameterName);
                if (typeParameterHasBeenIntroduced)
                {
                    // use the introduced type parameter (since it's an ancestor or interface of the current type)
                    funcTypeParameters.Add(new TypeReferenceExpression(typeParameterName));
                }
                else
                {
                    TypeReferenceExpression typeReference = Helper.GetSimplifiedTypeReference(targetFile, targetPoint, SourceModelUtils.CreateTypeReferenceExpression(inputParameterType));
                    funcTypeParameters.Add(typeReference);
                }
            }

            {
                // add the return type as the last one

                TypeReferenceExpression typeRef = Helper.GetSimplifiedTypeReference(targetFile, targetPoint, SourceModelUtils.CreateTypeReferenceExpression(expType));
                funcTypeParameters.Add(typeRef);
            }

            // Closes the generic Func over the collected type arguments, inputs first and the
            // return type last, which is Func's own parameter order.
            funcTypeElement = GenericElementActivator.ActivateMemberIfNeeded(resolver, funcTypeElement, null, funcTypeParameters, new Hashtable()) as ITypeElement;

            TypeReferenceExpression parameterTypeReference = Helper.GetSimplifiedTypeReference(targetFile, targetPoint, funcTypeElement);
                
            Param funcDelegateParam = AddParameter(parameterTypeReference, "func");
            if (funcDelegateParam == null)
                return null;
            MethodReferenceExpression funcDelegate = new MethodReferenceExpression(funcDelegateParam.Name);
            MethodCallExpression funcDelegateInvoke = new MethodCallExpression(funcDelegate);
            foreach (IElement inputParam in inputParameters)
            {
                // Arguments use the variable names of the original block, so the call reads, for
                // instance, func(a, b) with a and b named as in that block.
                funcDelegateInvoke.AddArgument(new ElementReferenceExpression(block.GetOriginalVariableName(inputParam.Name)));
            }
            return funcDelegateInvoke;
        }

        /// <summary>
        /// Returns the first introduced type parameter whose PrimaryAncestor the input type Is, so
        /// the order of IntroducedTypeParameters decides when several match; a null input type
        /// returns false.
        /// </summary>
        private bool TypeParameterHasBeenIntroduced(CodeDifferences codeDifferences, ITypeElement inputParameterType, out string typeParameterName)
        {
            typeParameterName = null;
            if (inputParameterType == null)
                return false;
            foreach (CodeDifferences.IntroducedTypeParameter introducedParam in codeDifferences.IntroducedTypeParameters)
            {
                if (inputParameterType.Is(introducedParam.PrimaryAncestor))
                {
                    typeParameterName = introducedParam.Name;
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Derives a parameter name for exp, falling back to 'param' whenever no usable name
        /// results. It first tries the name of the called method's parameter that exp is passed to,
        /// then the value of an Int32 literal, else exp.Name. Names the language service reports as
        /// keywords, or as built-in types once 'System.' is prefixed, fall back too.
        /// </summary>
        private string GetNewParameterName(Expression exp)
        {
            if (exp == null)
                return "param";
            string s = string.Empty;

            #region Try to get a name from the method call expression (where we're passing this expression as parameter to method)

            s = GetNameFromMethodCallArgument(exp);
            if (!string.IsNullOrEmpty(s))
                return s;
            #endregion

            PrimitiveExpression primitiveExpression = exp as PrimitiveExpression;
            if (primitiveExpression != null)
            {
                // An Int32 literal such as 5 gives '5', whose only character is not a letter, so
                // the loop below keeps nothing and the result is 'param'.
                if (primitiveExpression.PrimitiveValue != null && primitiveExpression.PrimitiveType == PrimitiveType.Int32)
                    s = primitiveExpression.PrimitiveValue.ToString();
                else
                    s = "param";
            }
            else
            {
                s = exp.Name;
            }
            if (string.IsNullOrEmpty(s))
                return "param";
            if (ParserServices.LanguageService.IsBuiltInType("System." + s) || ParserServices.LanguageService.IsKeyword(s))
                return "param";
            // respect variable syntax
            string newValidVarName = string.Empty;
            // A first character is kept only if it is a letter and later characters only if the
            // language service accepts them as trailing identifier characters; a dropped first
            // character is not replaced, so the next kept character becomes first.
            for (int i = 0; i < s.Length; i++)
            {
                Char c = s[i];
                if (i == 0)
                {
                    if (Char.IsLetter(c))
                        newValidVarName += c;
                }
                else
                {
                    if (ParserServices.LanguageService.IsTrailingIdentifierChar(c))
                        newValidVarName += c;
                }
            }

            if (string.IsNullOrEmpty(newValidVarName))
                return "param";
            // Only the first character is lowercased, e.g. 'UserName' becomes 'userName'.
            if (!Char.IsLower(newValidVarName[0]))
            {
                char firstChar = Char.ToLower(newValidVarName[0]);
                if (newValidVarName.Length == 1)
                    newValidVarName = firstChar.ToString();
                else
                    newValidVarName = firstChar + newValidVarName.Substring(1);
            }

            return newValidVarName;
        }

        /// <summary>
        /// Returns the declared name of the parameter that exp fills in the enclosing call, or null
        /// if exp is not a direct argument or the call target does not resolve to a method. For an
        /// extension method the index is shifted by one, since its first declared parameter is the
        /// extended instance, so argument 0 of list.Foo(x) maps to parameter 1.
        /// </summary>
        private string GetNameFromMethodCallArgument(Expression exp)
        {
            if (exp == null)
                return null;

            LanguageElement argsCollection = exp.GetParent(LanguageElementType.RichExpressionCollection, LanguageElementType.ArgumentCollection);
            IWithArguments referencedCollection = argsCollection as IWithArguments;
            if (referencedCollection == null)
                return null;

            int expIndex = referencedCollection.Args.IndexOf(exp);

            if (expIndex < 0)
                return null;

            IMethodElement referencedMethod = argsCollection.GetDeclaration(false) as IMethodElement;
            if (referencedMethod == null)
                return null;

            int actualParamIndex = referencedMethod.IsExtensionMethod() ? expIndex + 1 : expIndex;
            // Guards the shifted index, e.g. an argument beyond the last declared parameter
            // returns null.
            if (actualParamIndex < 0 || actualParamIndex >= referencedMethod.Parameters.Count)
                return null;

            IParameterElement param = referencedMethod.Parameters[actualParamIndex];
            if (param == null)
                return null;

            return param.Name;
        }

        /// <summary>
        /// Replaces only when a consolidated method exists; with none, the call does nothing.
        /// </summary>
        internal void ReplaceElement(LanguageElement originalElement, LanguageElement newElement)
        {
            Method declaration = GetMethodDeclaration();
            if (declaration == null)
                return;
            LanguageElement.ReplaceChildElement(originalElement, newElement);
        }

        /// <summary>
        /// Records usings for the namespaces of resolved types and extension methods, then copies
        /// the file aliases that the resolved references use. Returns early when the resolve result
        /// or its declarations are null, and then no aliases are copied either.
        /// </summary>
        internal void AddResolvedUsings(ISourceFile sourceFile, ScopeResolveResult resolveResult)
        {
            if (resolveResult == null)
                return;

            IElement[] arrDeclarations = resolveResult.Declarations;
            if (arrDeclarations == null)
                return;
            AddRequiredUsings(arrDeclarations);

            AddRequiredAliases(sourceFile, resolveResult.References);
        }

        /// <summary>
        /// Adds usings for the declared type of each dependent member and for the types of its
        /// parameters, so a member that is both typed and has parameters contributes both.
        /// </summary>
        internal void AddDependencyUsings(IElementCollection dependentMembers)
        {
            foreach (IElement member in dependentMembers)
            {
                IHasType hasType = member as IHasType;
                if (hasType != null)
                {
                    AddUsingFromTypeReference(hasType.Type);
                }

                IWithParameters withParameters = member as IWithParameters;
                if (withParameters != null)
                {
                    foreach (IParameterElement param in withParameters.Parameters)
                    {
                        AddUsingFromTypeReference(param.Type);
                    }
                }
            }
        }

        /// <summary>
        /// A type reference that does not resolve is skipped without a using.
        /// </summary>
        private void AddUsingFromTypeReference(ITypeReferenceExpression typeReferenceExpression)
        {
            if (typeReferenceExpression == null)
                return;

            IElement typeElement = ParserServices.SourceTreeResolver.ResolveExpression(typeReferenceExpression);
            if (typeElement == null)
                return;

            AddRequiredUsing(typeElement);
        }

        /// <summary>
        /// Copies into AliasList each alias of the file that a resolved reference uses by name,
        /// provided a resolver with alias resolution switched on finds an alias declaration for it.
        /// The first occurrence of an alias wins; later ones are skipped by the ContainsKey check.
        /// </summary>
        private void AddRequiredAliases(ISourceFile sourceFile, ResolvedReferenceCollection resolvedReferences)
        {
            if (sourceFile == null || resolvedReferences == null)
                return;

            System.Collections.Specialized.NameValueCollection sourceFileAliasList = sourceFile.AliasList;
            if (sourceFileAliasList == null || sourceFileAliasList.Count == 0)
                return;

            SourceTreeResolver resolver = new SourceTreeResolver(new SourceTreeResolverOptions()
            {
                ResolveAliases = true
            });

            foreach (ResolvedReference reference in resolvedReferences)
            {
                if (reference.Reference == null)
                    continue;

                string alias = reference.Reference.Name;
                string fullName = sourceFileAliasList[alias];
                if (string.IsNullOrEmpty(fullName))
                    continue;

                if (!AliasList.ContainsKey(alias))
                {
                    // getting alias declaration:
                    IAliasDeclaration aliasDeclaration = resolver.GetDeclaration(reference.Reference) as IAliasDeclaration;
                    if (aliasDeclaration != null)
                        AliasList.Add(alias, fullName);
                }
            }
        }

        /// <summary>
        /// Only types and extension methods add a using, since in C# an extension method binds only
        /// when its namespace is imported; any other declaration adds nothing here.
        /// </summary>
        private void AddRequiredUsings(IElement[] declarations)
        {
            foreach (IElement declaration in declarations)
            {
                ITypeElement typeDeclaration = declaration as ITypeElement;
                if (typeDeclaration != null)
                    AddRequiredUsing(typeDeclaration);
                else
                {
                    IMethodElement methodDeclaration = declaration as IMethodElement;
                    if (methodDeclaration != null && methodDeclaration.IsExtensionMethod())
                        AddRequiredUsing(methodDeclaration);
                }
            }
        }

        /// <summary>
        /// True only when the element's project supports a root namespace and it equals
        /// namespaceName; such a namespace is not added as a using.
        /// </summary>
        private bool IsRootNamespace(IElement element, string namespaceName)
        {
            if (element == null)
                return false;
            IProjectElement projectElement = element.Project;
            if (projectElement == null || !projectElement.SupportsRootNamespace)
                return false;
            return projectElement.RootNamespace == namespaceName;
        }

        /// <summary>
        /// Adds the full name of the element's parent namespace once; an element without a parent
        /// namespace adds nothing.
        /// </summary>
        private void AddRequiredUsing(IElement element)
        {
            if (element == null)
                return;

            INamespaceElement parentNamespaceElement = element.ParentNamespace;
            if (parentNamespaceElement == null)
                return;

            string neededNamespace = parentNamespaceElement.FullName;

            if (!UsingsList.Contains(neededNamespace) && !IsRootNamespace(element, neededNamespace))
                UsingsList.Add(neededNamespace);
        }

        /// <summary>
        /// Wraps resultDeclaration in a new public class named TypeName and hands the class back
        /// through the ref argument, also storing it as Declaration. Visibility and static state
        /// come from Position and are applied before Declaration is replaced, so they act on the
        /// method reached from the previous Declaration; afterwards the method is found as a child
        /// of the class.
        /// </summary>
        public void PromoteToClass(ref AccessSpecifiedElement resultDeclaration)
        {
            Class newDeclaration = new Class(TypeName);
            newDeclaration.Visibility = MemberVisibility.Public;
            resultDeclaration.Visibility = MemberVisibility.Public;
            SetMethodPropertiesAccordingPosition(Position);
            newDeclaration.AddNode(resultDeclaration);
            resultDeclaration = newDeclaration;
            Declaration = resultDeclaration;
        }

        /// <summary>
        /// Reverses the wrap: Position-based visibility and static state are applied, then
        /// Declaration becomes the method found inside the current declaration. Does nothing if
        /// there is no declaration or no method.
        /// </summary>
        private void DepromoteToMethod()
        {
            if (Declaration == null)
                return;
            Method methodDeclaration = GetMethodDeclaration();
            if (methodDeclaration == null)
                return;

            SetMethodPropertiesAccordingPosition(Position); // ensure visibility is set for method inside newly created class
            Declaration = methodDeclaration;
        }

        public void SetMethodPropertiesAccordingPosition(ConsolidatedDeclarationPosition pos)
        {
            Method methodDeclaration = GetMethodDeclaration();
            SetMethodPropertiesAccordingPosition(pos, methodDeclaration);
        }

        /// <summary>
        /// ExistingClass and NewHelperClass make the method public and static; BaseClass and
        /// NewAncestorClass make it protected and static only if HasStaticCallingSide is set. Any
        /// other position leaves the method unchanged. The static setting goes through
        /// GetMethodDeclaration, so it acts on the method reached from Declaration.
        /// </summary>
        private void SetMethodPropertiesAccordingPosition(ConsolidatedDeclarationPosition pos, Method methodDeclaration)
        {
            if (methodDeclaration == null)
                return;
            switch (pos)
            {
                case ConsolidatedDeclarationPosition.ExistingClass:
                case ConsolidatedDeclarationPosition.NewHelperClass:
                    methodDeclaration.Visibility = MemberVisibility.Public;
                    MakeMethodStatic();
                    break;
                case ConsolidatedDeclarationPosition.BaseClass:
                case ConsolidatedDeclarationPosition.NewAncestorClass:
                    methodDeclaration.Visibility = MemberVisibility.Protected;
                    SetMethodStaticProperty(HasStaticCallingSide);
                    break;
                default:
                    return;
            }
        }

        private void MakeMethodNonStatic()
        {
            SetMethodStaticProperty(false);
        }

        private void SetMethodStaticProperty(bool isStatic)
        {
            Method methodDeclaration = GetMethodDeclaration();
            if (methodDeclaration == null)
                return;
            methodDeclaration.IsStatic = isStatic;
        }

        public void MakeMethodStatic()
        {
            SetMethodStaticProperty(true);
        }

        public void MakeMethodPublic()
        {
            Method methodDeclaration = GetMethodDeclaration();
            if (methodDeclaration == null)
                return;
            methodDeclaration.Visibility = MemberVisibility.Public;
        }

        /// <summary>
        /// True only when both types are present and TypeComparer finds them equal; any null input
        /// counts as a different type.
        /// </summary>
        private bool CheckExistingDeclarationType(ITypeElement existingDeclarationParentType, ConsolidationCallingSide callingSide)
        {
            if (existingDeclarationParentType == null || callingSide == null || callingSide.ParentType == null)
                return false;
            if (TypeComparer.TypesAreEqual(ParserServices.SourceTreeResolver, existingDeclarationParentType, callingSide.ParentType))
                return true;
            return false;
        }

        /// <summary>
        /// Allows a 'new Type()' qualifier only for an instance method of a non-generic class, and
        /// only when the calling side sits in another type.
        /// </summary>
        private bool CanWrapCallingSideWithObjectCreation(Method existingDeclaration, bool callingSideInSameTypeAsExistingDeclaration)
        {
            if (callingSideInSameTypeAsExistingDeclaration)
                return false;
            if (existingDeclaration == null)
                return false;
            if (existingDeclaration.IsStatic)
                return false;
            TypeDeclaration parentType = existingDeclaration.GetParentClass();
            if (parentType == null)
                return false;
            if (parentType.IsGeneric)
                return false;
            return true;
        }

        /// <summary>
        /// Makes the qualifier an object creation of the type written by referenceExpr, e.g. a
        /// qualifier Helper turns Helper.Run() into new Helper().Run(). With no qualifier yet, the
        /// creation is attached and set as qualifier; otherwise it replaces the existing qualifier
        /// in the tree.
        /// </summary>
        private void WrapCallingSideWithObjectCreationExpression(MethodReferenceExpression methodReference, Expression referenceExpr)
        {
            if (methodReference == null || referenceExpr == null)
                return;

            string typeName = ParserServices.LanguageService.GenerateElement(referenceExpr);
            if (string.IsNullOrEmpty(typeName))
                return;
            TypeReferenceExpression typeReference = new TypeReferenceExpression(typeName);
            ObjectCreationExpression objectCreationExp = new ObjectCreationExpression(typeReference);
            if (methodReference.Qualifier == null)
            {
                methodReference.AddNode(objectCreationExp);
                methodReference.Qualifier = objectCreationExp;
            }
            else
            {
                LanguageElement.ReplaceChildElement(methodReference.Qualifier, objectCreationExp);
            }
        }

        /// <summary>
        /// The shorter overloads fill the missing arguments with no file, an empty point, an empty
        /// root namespace, no existing declaration and no calling side.
        /// </summary>
        public MethodReferenceExpression GetCallingSideFullQualifier(string sourceNamespaceName, string resultDeclarationName)
        {
            return GetCallingSideFullQualifier(null, SourcePoint.Empty, sourceNamespaceName, resultDeclarationName, string.Empty);
        }

        public MethodReferenceExpression GetCallingSideFullQualifier(SourceFile targetFile, SourcePoint targetPoint, string sourceNamespaceName, string resultDeclarationName, string rootNamespaceName)
        {
            return GetCallingSideFullQualifier(targetFile, targetPoint, sourceNamespaceName, resultDeclarationName, rootNamespaceName, false);
        }

        public MethodReferenceExpression GetCallingSideFullQualifier(SourceFile targetFile, SourcePoint targetPoint, string sourceNamespaceName, string resultDeclarationName, string rootNamespaceName, bool useExistingDeclaration)
        {
            return GetCallingSideFullQualifier(targetFile, targetPoint, sourceNamespaceName, resultDeclarationName, rootNamespaceName, useExistingDeclaration, null);
        }

        /// <summary>
        /// Builds the method reference that each duplicated site calls. With useExistingDeclaration
        /// the names come from ExistingDeclaration and its parent type, and the type is dropped
        /// when the calling side is in that same type; otherwise NamespaceName and the cleaned
        /// TypeName are used. A Class that is not a new ancestor is qualified by type and, with
        /// WrapNamespace, by a namespace relative to sourceNamespaceName; a method in an existing
        /// class is qualified by type and namespace; any other case gets no qualifier.
        /// </summary>
        public MethodReferenceExpression GetCallingSideFullQualifier(SourceFile targetFile, SourcePoint targetPoint, string sourceNamespaceName, string resultDeclarationName, string rootNamespaceName, bool useExistingDeclaration, ConsolidationCallingSide callingSide)
        {
            string typeName;
            Expression qualifier = null;
            string namespaceName = string.Empty;
            bool wrapReferenceExpressionAndObjectCreation = false;
            if (useExistingDeclaration)
            {
                // ExistingDeclaration must be set in this mode; the Name of its parent namespace
                // is used, or rootNamespaceName when it has none.
                Namespace activeNamespace = ExistingDeclaration.GetParentNamespace();
                namespaceName = activeNamespace != null ? activeNamespace.Name : rootNamespaceName;
                ITypeElement existingDeclarationParentType = ExistingDeclaration.GetParentTypeDeclaration() as ITypeElement;
                bool existingDeclarationInSameTypeAsCallingSide = CheckExistingDeclarationType(existingDeclarationParentType, callingSide);
                typeName = existingDeclarationParentType == null || existingDeclarationInSameTypeAsCallingSide ? string.Empty : existingDeclarationParentType.Name;
                resultDeclarationName = ExistingDeclaration.Name;
                wrapReferenceExpressionAndObjectCreation = CanWrapCallingSideWithObjectCreation(ExistingDeclaration as Method, existingDeclarationInSameTypeAsCallingSide);
            }
            else
            {
                namespaceName = NamespaceName;
                typeName = Helper.CleanUpNameFromFields(TypeName);
            }

            if (Type == ConsolidatedDeclarationType.Class && Position != ConsolidatedDeclarationPosition.NewAncestorClass)
            {
                ElementReferenceExpression wrapper = null;
                if (WrapNamespace)
                {
                    // prepending root namespace:
                    if (!string.IsNullOrEmpty(rootNamespaceName))
                    {
                        // With '.' as the type access operator: root 'App', NamespaceName 'Tools'
                        // and source namespace 'App' give 'App.Tools', which the stripping below
                        // reduces to 'Tools', so the qualifier becomes Tools.TypeName. This
                        // emptiness test reads the NamespaceName property, not the local
                        // namespaceName.
                        if (string.IsNullOrEmpty(NamespaceName))
                            namespaceName = rootNamespaceName;
                        else
                            namespaceName = rootNamespaceName + ParserServices.LanguageService.TypeAccessOperator + namespaceName;
                    }

                    // stripping extracted namespace:
                    if (!string.IsNullOrEmpty(namespaceName))
                    {
                        // Stripping works on the string prefix plus '.', so a namespace equal to
                        // the source namespace is removed entirely, while one that only shares
                        // leading letters, such as 'AppX' for 'App', is kept whole.
                        if (namespaceName.StartsWith(sourceNamespaceName + "."))
                            namespaceName = namespaceName.Remove(0, sourceNamespaceName.Length + 1);
                        else if (namespaceName == sourceNamespaceName)
                            namespaceName = string.Empty;
                        if (!string.IsNullOrEmpty(namespaceName))
                        {
                            wrapper = new ElementReferenceExpression(namespaceName);
                        }
                    }
                }

                if (!string.IsNullOrEmpty(typeName))
                {
                    qualifier = new ElementReferenceExpression(typeName);
                    if (wrapper != null)
                        qualifier = new QualifiedElementReference(wrapper, qualifier.Name, SourceRange.Empty);
                }
            }
            else if (Position == ConsolidatedDeclarationPosition.ExistingClass && !string.IsNullOrEmpty(typeName))
            {
                qualifier = new ElementReferenceExpression(typeName);
                // When a target file and point are given and StripNamespace returns text, that
                // text is the qualifier; otherwise the type is qualified with the full namespace
                // name.
                if (Position != ConsolidatedDeclarationPosition.NewAncestorClass && !string.IsNullOrEmpty(namespaceName))
                {
                    string fullyQualifiedName = namespaceName + ParserServices.LanguageService.TypeAccessOperator + typeName;
                    string wrapperString = ParserServices.SourceModelService.StripNamespace(targetFile, targetPoint, fullyQualifiedName);
                    if (targetFile != null && !targetPoint.IsEmpty && !string.IsNullOrEmpty(wrapperString))
                    {
                        qualifier = new ElementReferenceExpression(wrapperString);
                    }
                    else
                    {
                        ElementReferenceExpression wrapper = new ElementReferenceExpression(namespaceName);
                        qualifier = new QualifiedElementReference(wrapper, qualifier.Name, SourceRange.Empty);
                    }
                }
            }
            else 
                qualifier = null;

            // Without a qualifier the reference is the bare method name, e.g. Run instead of
            // Tools.Helper.Run.
            MethodReferenceExpression methodReference = (qualifier != null) ? 
                new MethodReferenceExpression(qualifier, resultDeclarationName) :
                new MethodReferenceExpression(resultDeclarationName);

            // Happens only for an instance method of another non-generic type, and only if a
            // qualifier was built above.
            if (wrapReferenceExpressionAndObjectCreation)
            {
                WrapCallingSideWithObjectCreationExpression(methodReference, qualifier);
            }

            return methodReference;
        }

        public SourcePoint InsertionPoint
        {
            get { return _InsertionPoint; }
            set { _InsertionPoint = value; }
        }

        public string FileName
        {
            get { return _FileName; }
            set { _FileName = value; }
        }

        public LanguageElement Declaration
        {
            get { return _Declaration; }
            set { _Declaration = value; }
        }

        public LanguageElement ExistingDeclaration
        {
            get { return _ExistingDeclaration; }
            set { _ExistingDeclaration = value; }
        }

        /// <summary>
        /// True while an existing declaration is known and no parameter change has been recorded;
        /// once AddParameter or ConsolidateParameterDirections sets the flag, no member here clears
        /// it.
        /// </summary>
        public bool CanUseExistingDeclaration
        {
            get
            {
                return _ExistingDeclaration != null && !_DeclarationMethodSignatureChanged;
            }
        }

        public ConsolidatedDeclarationType Type
        {
            get { return _Type; }
            set
            {
                // Switching to Method first unwraps Declaration down to its method through
                // DepromoteToMethod; switching to Class only records the value, as the wrapping
                // itself is done by PromoteToClass.
                if (value == ConsolidatedDeclarationType.Method)
                {
                    DepromoteToMethod();
                }
                _Type = value;
            }
        }

        public ConsolidatedDeclarationPosition Position
        {
            get { return _Position; }
            set
            {
                // Setting ExistingClass makes the method public at once; other values only record
                // the position, which later decides visibility, static state and how TypeName is
                // stored.
                _Position = value;
                if (_Position == ConsolidatedDeclarationPosition.ExistingClass)
                    MakeMethodPublic();
            }
        }



        public string TypeName
        {
            get { return _TypeName; }
            set
            {
                // Reads Position, so Position must be set first: for ExistingClass the name is
                // stored as given, else it passes through Helper.MultiLink. The stored value is
                // then written to the class found in Declaration.
                if (Position == ConsolidatedDeclarationPosition.ExistingClass)
                    _TypeName = value;
                else
                    _TypeName = Helper.MultiLink(value);
                SetClassDeclarationName();
            }
        }

        private void SetClassDeclarationName()
        {
            if (Declaration != null)
            {
                Class classDeclaration = Declaration as Class;
                if (classDeclaration == null)
                    classDeclaration = Declaration.FindChildByElementType(LanguageElementType.Class) as Class;
                if (classDeclaration != null)
                    classDeclaration.Name = _TypeName;
            }
        }
        public string TypeFullName
        {
            get
            {
                // Namespace plus the type name with Helper.RemoveMultiLink applied; without a
                // namespace only the type name, e.g. 'Tools' and 'Helper' give 'Tools.Helper' when
                // the operator is '.'.
                string namespaceName = NamespaceName;
                string cleanTypeName = Helper.RemoveMultiLink(TypeName);
                if (string.IsNullOrEmpty(namespaceName))
                    return cleanTypeName;
                return string.Format("{0}{1}{2}", namespaceName, ParserServices.LanguageService.TypeAccessOperator, cleanTypeName);
            }
        }
        public string ProjectName
        {
            get { return _ProjectName; }
            set { _ProjectName = value; }
        }

        public string MethodName
        {
            get 
            {
                // Prefers the stored name and falls back to the method's own name, or to an empty
                // string when there is no method.
                if (!string.IsNullOrEmpty(_MethodName))
                    return _MethodName;
                Method methodDeclaration = GetMethodDeclaration();
                if (methodDeclaration == null)
                    return string.Empty;
                return methodDeclaration.Name;
            }
            set
            {
                // Stores the MultiLink name wrapped between the «Caret» and «BlockAnchor» markers
                // and renames the method to it, so the getter returns the wrapped text afterwards.
                _MethodName = "«Caret»" + Helper.MultiLink(value) + "«BlockAnchor»";
                Method methodDeclaration = GetMethodDeclaration();
                if (methodDeclaration != null)
                    methodDeclaration.Name = _MethodName;
            }
        }

        public string NamespaceName
        {
            get { return _NamespaceName; }
            set { _NamespaceName = value; }
        }

        public string AncestorName
        {
            get { return _AncestorName; }
            set { _AncestorName = value; }
        }

        public bool WrapNamespace
        {
            get { return _WrapNamespace; }
            set { _WrapNamespace = value; }
        }

        public bool CanCreateNewBaseClass
        {
            get { return _CanCreateNewBaseClass; }
            set { _CanCreateNewBaseClass = value; }
        }

        public bool IsExpression
        {
            get { return _IsExpression; }
            set { _IsExpression = value; }
        }


        public bool HasYieldStatements
        {
            get { return _HasYieldStatements; }
            set { _HasYieldStatements = value; }
        }

        public List<string> UsingsList
        {
            get
            {
                // Created on first access so callers can add without a null check; AliasList,
                // AssemblyReferences and ProjectReferences follow the same pattern.
                if (_UsingsList == null)
                    _UsingsList = new List<string>();
                return _UsingsList;
            }
        }

        public Dictionary<string, string> AliasList
        {
            get
            {
                if (_AliasList == null)
                    _AliasList = new Dictionary<string, string>();
                return _AliasList;
            }
        }

        public List<string> AssemblyReferences
        {
            get
            {
                if (_AssemblyReferences == null)
                    _AssemblyReferences = new List<string>();
                return _AssemblyReferences;
            }
        }

        public List<string> ProjectReferences
        {
            get
            {
                if (_ProjectReferences == null)
                    _ProjectReferences = new List<string>();
                return _ProjectReferences;
            }
        }

        public LanguageElementCollection MethodParameters
        {
            get 
            {
                // Returns the method's live parameter collection, or a fresh empty one when there
                // is no method, in which case adding to it changes no declaration.
                Method methodDeclaration = GetMethodDeclaration();
                if (methodDeclaration != null)
                    return methodDeclaration.Parameters;
                return new LanguageElementCollection();
            }
        }

        /// <summary>
        /// Collects the assemblies and projects that must be referenced for the types used: types
        /// in the resolve result and the resolved types of dependent members. Nothing is collected
        /// when project or resolveResult is null, even if dependencies are given.
        /// </summary>
        public void AddResolvedReferences(IProjectElement project, ScopeResolveResult resolveResult, IElementCollection blockDependencies)
        {
            if (project == null || resolveResult == null)
                return;

            // resolved from the block resolution:
            IElement[] arrDeclarations = resolveResult.Declarations;
            if (arrDeclarations != null)
            {
                foreach (IElement element in arrDeclarations)
                {
                    ITypeElement typeDeclaration = element as ITypeElement;
                    if (typeDeclaration != null)
                        AddRequiredAssemblyOrProjectReferenceForType(project, typeDeclaration);
                }
            }

            // resolved from the block dependencies:
            if (blockDependencies != null)
            {
                foreach (IElement element in blockDependencies)
                {
                    IMemberElement member = element as IMemberElement;
                    if (member == null)
                        continue;

                    IHasType hasType = member as IHasType;
                    if (hasType == null || hasType.Type == null)
                        continue;

                    ITypeElement typeDeclaration = hasType.Type.Resolve(ParserServices.SourceTreeResolver) as ITypeElement;
                    if (typeDeclaration != null)
                        AddRequiredAssemblyOrProjectReferenceForType(project, typeDeclaration);
                }
            }
        }

        /// <summary>
        /// A type with an assembly model needs an assembly reference; otherwise a type that belongs
        /// to a project needs a project reference; a type with neither adds nothing.
        /// </summary>
        private void AddRequiredAssemblyOrProjectReferenceForType(IProjectElement project, ITypeElement typeDeclaration)
        {
            if (typeDeclaration == null)
                return;

            if (typeDeclaration.AssemblyModel != null)
                AddRequiredAssemblyReference(project, typeDeclaration);
            else if (typeDeclaration.Project != null)
                AddRequiredProjectReference(typeDeclaration);
        }

        /// <summary>
        /// Adds the type's project and the project of every resolved base type, each name once;
        /// base types without a project are skipped.
        /// </summary>
        private void AddRequiredProjectReference(ITypeElement typeDeclaration)
        {
            if (typeDeclaration == null)
                return;

            if (typeDeclaration.Project == null)
                return;
            string neededProjectReference = typeDeclaration.Project.Name;
            if (!ProjectReferences.Contains(neededProjectReference))
                ProjectReferences.Add(neededProjectReference);

            // adding project references for all the ancestors
            ITypeElement[] baseTypes = ParserServices.SourceTreeResolver.ResolveAllBaseTypes(typeDeclaration);
            if (baseTypes == null)
                return;
            foreach (ITypeElement baseType in baseTypes)
            {
                IProjectElement baseTypeProject = baseType.Project;
                if (baseTypeProject == null)
                    continue;
                neededProjectReference = baseTypeProject.Name;
                if (!ProjectReferences.Contains(neededProjectReference))
                    ProjectReferences.Add(neededProjectReference);
            }
        }

        /// <summary>
        /// Stores the file path of the assembly, looked up in the target project's own references;
        /// an assembly the project does not reference gives no entry.
        /// </summary>
        private void AddRequiredAssemblyReference(IProjectElement project, ITypeElement typeDeclaration)
        {
            DevExpress.SolriNex.StructuralParser.IAssemblyReference assemblyReference = typeDeclaration.AssemblyModel.Assembly;
            if (assemblyReference == null)
                return;

            string filePath = GetAssemblyFilePath(project, assemblyReference.Name);
            if (string.IsNullOrEmpty(filePath))
                return;

            if (!AssemblyReferences.Contains(filePath))
                AssemblyReferences.Add(filePath);
        }

        /// <summary>
        /// Compares names exactly against the project's assembly references and returns the first
        /// match's file path; empty when project is not a ProjectElement or nothing matches.
        /// </summary>
        private string GetAssemblyFilePath(IProjectElement project, string assemblyName)
        {
            if (project == null || assemblyName == null)
                return string.Empty;

            ProjectElement projectElement = project as ProjectElement;
            if (projectElement == null)
                return string.Empty;

            foreach (AssemblyReference assemblyReference in projectElement.AssemblyReferences)
            {
                if (assemblyReference.Name == assemblyName)
                    return assemblyReference.FilePath;
            }
            return string.Empty;
        }

        /// <summary>
        /// Adds an out Boolean parameter, uniquely named from 'shouldReturn', set to false as the
        /// first statement and to true just before each return. In C# an out parameter must be
        /// assigned on every path, which the initial false assignment provides for paths that reach
        /// no return.
        /// </summary>
        internal Param AddShouldReturnParameter()
        {
            Method methodDeclaration = GetMethodDeclaration();
            if (methodDeclaration == null)
                return null;

            // parameter
            string typeName = ParserServices.LanguageService.GetSimpleTypeName("System.Boolean");
            string paramName = NameCollision.GetUniqueNameInsideScope(methodDeclaration, "shouldReturn");
            Param shouldReturnParam = new Param(typeName, paramName);
            shouldReturnParam.Direction = ArgumentDirection.Out;
            methodDeclaration.AddParameter(shouldReturnParam);

            Assignment falseAssignment = GetShouldReturnAssignment(shouldReturnParam.Name, false);
            Assignment trueAssignment = GetShouldReturnAssignment(shouldReturnParam.Name, true);

            // set shouldReturn : false at the method start
            methodDeclaration.InsertNode(0, falseAssignment);

            // set shouldReturn : true before all the returns
            ElementEnumerable returnStatements = new ElementEnumerable(methodDeclaration, LanguageElementType.Return, true);
            // Each return gets its own clone of the true assignment, inserted into the return's
            // parent right before it; a return that its parent's Nodes do not list is skipped.
            foreach (LanguageElement returnStatement in returnStatements)
            {
                Return returnStatementRef = returnStatement as Return;
                if (returnStatementRef == null)
                    continue;
                LanguageElement parent = returnStatementRef.Parent;
                int indexInParent = parent.Nodes.IndexOf(returnStatementRef);
                if (indexInParent < 0)
                    continue;
                parent.InsertNode(indexInParent, trueAssignment.Clone() as LanguageElement);
            }

            // add the return block at the end (if break cannot be reached)
            FlowBreakAnalysisResult breakResult = FlowBreakAnalysis.Detect(methodDeclaration.Nodes);
            // If flow can reach the end of a non-void method, a return of the generated default
            // value for its type is appended, since in C# a non-void method must return on every
            // path.
            if (breakResult != FlowBreakAnalysisResult.Breaked && !Helper.IsVoidMethod(methodDeclaration))
            {
                string defaultValue = DefaultValueGenerator.GenerateDefaultValueForType(methodDeclaration.MemberTypeReference);
                Return returnStatement = new Return(new SnippetExpression(defaultValue));
                methodDeclaration.AddNode(returnStatement);
            }
            return shouldReturnParam;
        }

        private Assignment GetShouldReturnAssignment(string shouldReturnParamName, bool assignmentExpression)
        {
            return new Assignment()
            {
                LeftSide = new ElementReferenceExpression(shouldReturnParamName),
                Expression = GetPrimitiveExpression(assignmentExpression)
            };
        }

        private PrimitiveExpression GetPrimitiveExpression(bool primitiveValue)
        {
            // The text comes from bool.ToString(), which is 'True' or 'False', hence
            // PrimitiveValue is set alongside it.
            return new PrimitiveExpression(primitiveValue.ToString())
            {
                PrimitiveValue = primitiveValue // gen code like 'if (true)' and not like 'if (True)'
            };
        }
        /// <summary>
        /// Read by SetMethodPropertiesAccordingPosition for BaseClass and NewAncestorClass, so it
        /// must be set before those positions are applied.
        /// </summary>
        public bool HasStaticCallingSide
        {
            get;
            set;
        }

        public MemberVisibility AncestorVisibility
        {
            get;
            set;
        }

        /// <summary>
        /// Not read or written by any member of this class.
        /// </summary>
        public string AncestorUsing;
        public string AncestorAssemblyPath;
        public bool IsAncestorInsideAssembly;

        public TypeParameterCollection TypeDeclarationTypeParameters
        {
            get
            {
                if (_TypeDeclarationTypeParameters == null)
                    _TypeDeclarationTypeParameters = new TypeParameterCollection();
                return _TypeDeclarationTypeParameters;
            }
        }

        public TypeParameterCollection MethodDeclarationTypeParameters
        {
            get
            {
                if (_MethodDeclarationTypeParameters == null)
                    _MethodDeclarationTypeParameters = new TypeParameterCollection();
                return _MethodDeclarationTypeParameters;
            }
        }
    }
}
