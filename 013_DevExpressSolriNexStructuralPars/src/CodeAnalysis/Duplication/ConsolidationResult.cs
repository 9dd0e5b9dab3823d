/*
 * Holds the outcome of analysing a set of duplicate code blocks and generates the code that
 * applies it. ConsolidationResult gathers the consolidated declaration, one calling side per
 * duplicate block, target positions, source projects and ancestor changes. CreateCodeDifferences
 * must run before dependency members or parameter counts are read. GetDeclarationCode edits the
 * declaration element: its ancestor, generic modifiers, text fields and simplified types. It may
 * wrap the element in a namespace, and when the target is the base class or a new ancestor it adds
 * dependency members, abstract member stubs and base constructors; it then renders everything
 * through the language service. ConsolidationSolution counts blocks and groups their parent types
 * by project.
 */
using System;
using System.Collections.Generic;
using System.Xml.Serialization;
using System.Collections.Specialized;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Filters;
using DevExpress.SolriNex.StructuralParser.Helpers;
using System.Collections;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    /// <summary>
    /// Records where a type's primary ancestor reference appears: the file, the owning type's full
    /// name and the source range of the ancestor name. Instances are built by
    /// ConsolidationResult.AddAncestorChange.
    /// </summary>
    public class AncestorChange {

        public AncestorChange(string fileName, string typeFullName, SourceRange ancestorNameRange) {
            FileName = fileName;
            TypeFullName = typeFullName;
            AncestorNameRange = ancestorNameRange;
        }

        public string FileName { get; set; }
        public string TypeFullName { get; set; }
        public SourceRange AncestorNameRange { get; set; }
    }

    /// <summary>
    /// Orders dependency elements before GetDependenciesMemberDeclarations clones them. Two
    /// elements of the same ElementType compare by Name.
    /// </summary>
    public class DependenciesSorter : IComparer {
        #region IComparer Members

        public int Compare(object x, object y) {
            // A null on either side compares as equal instead of throwing.
            if(x == null || y == null)
                return 0;

            // Non-null arguments must implement IElement; any other object throws
            // InvalidCastException.
            IElement firstElement = (IElement)x;
            IElement secondElement = (IElement)y;

            if(firstElement.ElementType == secondElement.ElementType)
                return string.Compare(firstElement.Name, secondElement.Name);

            // field declarations should be at the end of the list, because their declarations
            // references may be located into other members
            if(firstElement.ElementType == LanguageElementType.Field)
                return -1;

            // event and type initializer shouldn't be at the end of the list.
            if(firstElement.ElementType == LanguageElementType.Event ||
                firstElement.ElementType == LanguageElementType.Initializer)
                return 1;

            // Two elements of different types fall back to name order when the first one is
            // neither a field, an event nor an initializer.
            return string.Compare(firstElement.Name, secondElement.Name);
        }

        #endregion
    }

    public class ConsolidationResult {
        #region Constants

        /// <summary>
        /// Used as the prompt of the text field wrapped around the class name in
        /// AddTextFieldsIntoDeclarationElements.
        /// </summary>
        public const string STR_ClassFieldDescription = "Enter the name of the consolidated class";

        #endregion

        #region Fields

        /// <summary>
        /// Backs the lazily created SourceProjects list. It is separate from the public
        /// BlockProjects field.
        /// </summary>
        List<string> _BlockProjects;
        List<ConsolidationPosition> _AvailablePositions;
        CodeDifferences _CodeDifferences;
        bool _CanApply;
        ConsolidationUnavailableReason _UnavailableReason;
        ConsolidationDeclaration _Declaration;
        List<ConsolidationCallingSide> _CallingSides;
        /// <summary>
        /// Supplies the Structure and BlocksCount values exposed below, and is created together
        /// with the result.
        /// </summary>
        internal ConsolidationSolution Solution = new ConsolidationSolution();
        public List<AncestorChange> AncestorChanges;
        public List<string> BlockTypeFullNames;
        public List<string> BlockProjects;
        /// <summary>
        /// When this is set, GetDeclarationCode renders in this language instead of the language
        /// service's default.
        /// </summary>
        public string TargetProjectLanguageID;
        public IElement OriginalBlockMethod;
        #endregion

        #region .Ctors

        /// <summary>
        /// Only AncestorChanges is created here. BlockTypeFullNames, BlockProjects and
        /// OriginalBlockMethod stay null until assigned, while CallingSides, AvailablePositions and
        /// SourceProjects are created on first read.
        /// </summary>
        public ConsolidationResult() {
            this.AncestorChanges = new List<AncestorChange>();
        }

        #endregion

        #region Methods

        /// <summary>
        /// Makes a namespace relative to the project's root namespace. With root "Root.App", the
        /// name "Root.App.Tools" gives "Tools", "Root.App" alone gives an empty string, and
        /// "Other.Tools" is returned unchanged. The name is kept as is when there is no project or
        /// the project has no root namespace support.
        /// </summary>
        string SkipRootNamespaceIfNeeded(string namespaceName, IElement declarationElement) {
            if(String.IsNullOrEmpty(namespaceName))
                return string.Empty;

            IProjectElement project = declarationElement.Project;
            if(project == null)
                return namespaceName;

            if(!project.SupportsRootNamespace)
                return namespaceName;

            string rootNamespace = project.RootNamespace;
            if(namespaceName == rootNamespace)
                return string.Empty;
            // The trailing dot in the prefix check stops "Root.AppX" from matching root
            // "Root.App".
            if(namespaceName.StartsWith(rootNamespace + "."))
                namespaceName = namespaceName.Substring(rootNamespace.Length + 1);
            return namespaceName;
        }

        /// <summary>
        /// Builds the element to emit for a declaration that should sit in a namespace. Returns
        /// null when there is no declaration or it is not an access-specified element.
        /// </summary>
        LanguageElement WrapInNamespace(ConsolidationDeclaration declaration) {
            if(declaration == null)
                return null;

            AccessSpecifiedElement accessSpecifiedElement = declaration.Declaration as AccessSpecifiedElement;
            if(accessSpecifiedElement == null)
                return null;

            string declarationNamespaceName = SkipRootNamespaceIfNeeded(declaration.NamespaceName, accessSpecifiedElement);
            Namespace space = new Namespace(declarationNamespaceName);
            // A method is promoted to a class before wrapping, and PromoteToClass may replace the
            // element through ref. The method name is read first, with field markers cleaned off.
            // Every calling side then gets a reference qualified for its own source namespace.
            if(accessSpecifiedElement is Method) {
                string rawMethodName = Helper.CleanUpNameFromFields(accessSpecifiedElement.Name);
                declaration.PromoteToClass(ref accessSpecifiedElement);
                foreach(ConsolidationCallingSide callingSide in CallingSides) {
                    MethodReferenceExpression expr = declaration.GetCallingSideFullQualifier(callingSide.SourceNamespaceName, rawMethodName);
                    callingSide.SetReferenceQualifier(expr);
                }
            }

            // An empty namespace, which includes one equal to the root namespace, returns the
            // element unwrapped, and the Namespace created above is discarded.
            if(string.IsNullOrEmpty(declarationNamespaceName))
                return accessSpecifiedElement;

            space.AddNode(accessSpecifiedElement);
            return space;
        }

        /// <summary>
        /// Renders a calling side's replacement code in that side's language, with its header and
        /// footer elements around it. Header and footer elements are rendered without an explicit
        /// language id.
        /// </summary>
        public string GetCallingSideCode(ConsolidationCallingSide callingSide, LanguageElement callingSideElement) {
            string result = ParserServices.LanguageService.GenerateElement(callingSideElement, callingSide.LanguageId);

            string headerCode = string.Empty;
            foreach(LanguageElement headerElement in callingSide.HeaderElements)
                headerCode += ParserServices.LanguageService.GenerateElement(headerElement);

            string footerCode = string.Empty;
            foreach(LanguageElement footerElement in callingSide.FooterElements)
                footerCode += ParserServices.LanguageService.GenerateElement(footerElement);

            result = headerCode + result + footerCode;

            // remove last line terminator
            if(ParserServices.StringService.EndsWithLineTerminator(result))
                result = ParserServices.StringService.RemoveLastLineTerminator(result);            
            return result;
        }

        /// <summary>
        /// Produces the source text of the consolidated declaration. When WrapNamespace is false,
        /// the steps below modify Declaration.Declaration itself rather than a duplicate.
        /// </summary>
        public string GetDeclarationCode(SourceFile targetFile, SourcePoint targetPoint, TypeDeclaration currentType, ConsolidatedDeclarationPosition pos,
            bool addTextFields) {
            LanguageElement declarationElement = Declaration.Declaration;
            if(declarationElement == null)
                return string.Empty;
                      
            LanguageElement declarationCopy;
            if(Declaration.WrapNamespace)
                declarationCopy = WrapInNamespace(Declaration);
            else
                declarationCopy = declarationElement;

            // The ancestor is set according to Declaration.Position. Dependency placement further
            // down uses the pos argument instead; the two are read independently.
            ConsolidatedDeclarationPosition posType = Declaration.Position;

            if(posType == ConsolidatedDeclarationPosition.NewAncestorClass)
                SetTypePrimaryAccessor(declarationCopy);

            SetTypeGenericModifierIfExist(declarationCopy);
            SetMethodGenericModifierIfExist(declarationCopy);

            if(addTextFields)
                AddTextFieldsIntoDeclarationElements(declarationCopy);

            // Parameter and return types are simplified relative to targetPoint in targetFile.
            // Parameters without a type reference are skipped.
            Method method = Declaration.GetMethodDeclaration();
            if(method != null)
                foreach(Param param in method.Parameters) {
                    if(param.MemberTypeReference == null)
                        continue;

                    param.MemberTypeReference = Helper.GetSimplifiedTypeReference(targetFile, targetPoint, param.MemberTypeReference);
                }

            if(method != null && method.MemberTypeReference != null)
                method.MemberTypeReference = Helper.GetSimplifiedTypeReference(targetFile, targetPoint, method.MemberTypeReference);

            // The declaration and any dependency members are rendered as one list, in the target
            // project's language when TargetProjectLanguageID is set.
            ElementList declarationWithDependenciesAndSupportCode = GetDeclarationWithDependenciesAndSupportCode(currentType, pos, declarationElement, declarationCopy);
            if(!String.IsNullOrEmpty(TargetProjectLanguageID))
                return ParserServices.LanguageService.GenerateElement(declarationWithDependenciesAndSupportCode, TargetProjectLanguageID);

            return ParserServices.LanguageService.GenerateElement(declarationWithDependenciesAndSupportCode);
        }

        /// <summary>
        /// Applies the stored type-level type parameters to the class found in the target. When
        /// there are none, the class keeps whatever modifier it already has.
        /// </summary>
        void SetTypeGenericModifierIfExist(LanguageElement targetDeclaration) {
            Class classDeclaration = Declaration.GetClassDeclaration(targetDeclaration);
            if(classDeclaration == null)
                return;

            TypeParameterCollection typeParameters = Declaration.TypeDeclarationTypeParameters;
            if(typeParameters == null || typeParameters.Count == 0)
                return;

            GenericModifier genericModifier = new GenericModifier(typeParameters);
            classDeclaration.SetGenericModifier(genericModifier);
        }

        /// <summary>
        /// Unlike the class case, an empty collection still resets the method's generic modifier to
        /// null. Only a null collection leaves it unchanged.
        /// </summary>
        void SetMethodGenericModifierIfExist(LanguageElement targetDeclaration) {
            Method methodDeclaration = Declaration.GetMethodDeclaration(targetDeclaration);
            if(methodDeclaration == null)
                return;
                      
            TypeParameterCollection typeParameters = Declaration.MethodDeclarationTypeParameters;
            if(typeParameters == null)
                return;

            GenericModifier genericModifier = null;
            if(typeParameters.Count > 0)
                genericModifier = new GenericModifier(typeParameters);

            methodDeclaration.SetGenericModifier(genericModifier);
        }

        /// <summary>
        /// For BaseClass, dependency members become separate list entries placed before the
        /// declaration. For NewAncestorClass they go inside the new class, which becomes abstract
        /// if any exist. Abstract member stubs and base constructors are inserted too. Each
        /// InsertNodes at index 0 puts the later group first, so the final order is constructors,
        /// abstract stubs, dependencies, then the existing members. Any other position yields just
        /// the declaration.
        /// </summary>
        ElementList GetDeclarationWithDependenciesAndSupportCode(TypeDeclaration currentType, ConsolidatedDeclarationPosition pos, LanguageElement declarationElement, LanguageElement targetDeclaration) {
            ElementList list = new ElementList();
            if(pos == ConsolidatedDeclarationPosition.BaseClass || pos == ConsolidatedDeclarationPosition.NewAncestorClass) {
                TypeDeclaration targetType = GetTargetTypeDeclaration(currentType, targetDeclaration, pos);
                if(targetType != null) {
                    bool isNewAncestor = (pos == ConsolidatedDeclarationPosition.NewAncestorClass);
                    // isNewAncestor makes the cloned dependencies abstract; otherwise they become
                    // virtual.
                    LanguageElementCollection dependencyMembers = GetDependencyMembers(currentType, isNewAncestor);
                    if(pos == ConsolidatedDeclarationPosition.BaseClass)
                        list.AddNodes(dependencyMembers);
                    else {
                        if(dependencyMembers != null && dependencyMembers.Count > 0)
                            targetType.IsAbstract = true;
                        targetType.InsertNodes(0, dependencyMembers);
                        LanguageElementCollection abstractMembers = GetAbstractMembersImplementations(currentType);
                        targetType.InsertNodes(0, abstractMembers);
                        LanguageElementCollection baseConstructor = GetBaseTypeConstructorImplementations(currentType, targetType);
                        targetType.InsertNodes(0, baseConstructor);
                    }
                }
            }
            list.AddNode(targetDeclaration);
            return list;
        }

        /// <summary>
        /// Generates, as one snippet, constructors matching those of currentType's base for the
        /// target type. Returns an empty collection when there is no resolvable base type or it has
        /// no constructors.
        /// </summary>
        LanguageElementCollection GetBaseTypeConstructorImplementations(TypeDeclaration currentType, TypeDeclaration targetType) {
            LanguageElementCollection result = new LanguageElementCollection();
            TypeDeclaration baseTypeDeclaration = GetBaseTypeFromPrimaryAncestorReference(currentType);
            if(baseTypeDeclaration == null)
                return result;

            IElementCollection constructors = SourceModelUtils.GetConstructors(baseTypeDeclaration, true);
            if(constructors == null || constructors.Count == 0)
                return result;

            // NOTE: MissingConstructorsHelper generates constructors body with throw snippet
            // which has caret placeholder. We need to clear it before generating as an element 
            string constructorCode = DevExpress.SolriNex.StructuralParser.Helpers.MissingConstructorsHelper.GetConstructorsCode(constructors, targetType, true);
            constructorCode = constructorCode.Replace("«Caret»", string.Empty);
            constructorCode = constructorCode.Replace("«Marker»", string.Empty);

            result.Add(new SnippetCodeElement(constructorCode));
            return result;
        }

        /// <summary>
        /// Stubs every abstract member of currentType's base. Each stub body throws, or holds a
        /// caret snippet for native C++. Returns an empty collection when the base is missing or
        /// not abstract.
        /// </summary>
        LanguageElementCollection GetAbstractMembersImplementations(TypeDeclaration currentType) {
            LanguageElementCollection result = new LanguageElementCollection();
            TypeDeclaration baseTypeDeclaration = GetBaseTypeFromPrimaryAncestorReference(currentType);
            if(baseTypeDeclaration == null)
                return result;

            if(!baseTypeDeclaration.IsAbstract)
                return result;

            IElementCollection abstractMembers = CollectAbstractMembers(baseTypeDeclaration);
            foreach(IMemberElement abstractMember in abstractMembers) {
                Member memberImplementation = SourceModelUtils.ImplementMember(currentType, abstractMember, false, false);
                MemberImplementationHelper.AddThrowStatementNode(memberImplementation, GetThrowStatement());
                result.Add(memberImplementation);
            }
            
            return result;
        }

        /// <summary>
        /// Collects from AllMembers each element that is an IMemberElement marked abstract.
        /// Non-member elements are skipped.
        /// </summary>
        IElementCollection CollectAbstractMembers(TypeDeclaration typeDeclaration) {
            IElementCollection result = new IElementCollection();
            if (typeDeclaration == null)
                return result;

            foreach(IElement element in typeDeclaration.AllMembers) {
                IMemberElement member = element as IMemberElement;
                if(member != null && member.IsAbstract)
                    result.Add(member);
            }
            return result;            
        }

        /// <summary>
        /// Returns null for every position other than BaseClass and NewAncestorClass.
        /// </summary>
        TypeDeclaration GetTargetTypeDeclaration(TypeDeclaration currentType, LanguageElement declarationElement, ConsolidatedDeclarationPosition pos) {
            if(pos == ConsolidatedDeclarationPosition.BaseClass)
                return GetBaseTypeFromPrimaryAncestorReference(currentType);
            if(pos == ConsolidatedDeclarationPosition.NewAncestorClass)
                return Declaration.GetClassDeclaration(declarationElement);
            return null;
        }
        
        /// <summary>
        /// Returns null when there is no base type or its language element is not a
        /// TypeDeclaration.
        /// </summary>
        static TypeDeclaration GetBaseTypeFromPrimaryAncestorReference(TypeDeclaration currentType) {
            ITypeElement baseType = Helper.GetBaseType(currentType);
            if(baseType == null)
                return null;
            return baseType.ToLanguageElement() as TypeDeclaration;
        }

        /// <summary>
        /// Always returns a collection, never null: it is empty for a null type, no dependencies,
        /// or a null conversion result.
        /// </summary>
        LanguageElementCollection GetDependencyMembers(TypeDeclaration currentType, bool isNewAncestor) {
            LanguageElementCollection result = new LanguageElementCollection();
            if(currentType == null)
                return result;
                        
            IElementCollection dependencies = GetDependencies(currentType);
            if(dependencies == null || dependencies.Count == 0)
                return result;

            LanguageElementCollection dependenciesMembers = GetDependenciesMemberDeclarations(currentType, dependencies, isNewAncestor);
            if(dependenciesMembers == null)
                return result;
            return dependenciesMembers;
        }

        /// <summary>
        /// Returns the dependencies of the first duplicate block whose method's parent type has the
        /// same full name. Blocks are matched by name, not by reference. Returns null when nothing
        /// matches, and throws NullReferenceException if CreateCodeDifferences has not run.
        /// </summary>
        IElementCollection GetDependencies(TypeDeclaration currentType) {
            foreach(DuplicateCodeBlock block in CodeDifferences.Dependencies.Keys) {
                if(block.OriginalBlockMethod.ParentType.FullName == currentType.FullName)
                    return CodeDifferences.Dependencies[block];
            }
            return null; 
        }

        /// <summary>
        /// A dependency moves only if it is declared directly in currentType, compared by full
        /// name, and is not an override. Null arguments and members without a parent type are not
        /// moved.
        /// </summary>
        public bool ShouldMoveDependecy(ITypeElement currentType, Member memberElement) {
            if(currentType == null)
                return false;

            if(memberElement == null)
                return false;

            IElement parentType = memberElement.GetParentTypeDeclaration();
            if(parentType == null)
                return false;

            if(parentType.FullName != currentType.FullName)
                return false;

            if(memberElement.IsOverride)
                return false;

            return true; 
        }

        /// <summary>
        /// Sorts the caller's collection in place, then clones each movable Member so the originals
        /// stay untouched. For a new ancestor each clone is abstract. Otherwise it is virtual, a
        /// method's nodes are replaced by a throw statement, and a property becomes a non-abstract,
        /// virtual, auto-implemented one. Elements that are not Members are dropped.
        /// </summary>
        public LanguageElementCollection GetDependenciesMemberDeclarations(TypeDeclaration currentType, IElementCollection dependencies, bool isNewAncestor) {
            LanguageElementCollection result = new LanguageElementCollection();

            dependencies.Sort(new DependenciesSorter());

            foreach(IElement element in dependencies) {
                if(element.ToLanguageElement() is Member) {
                    Member memberElement = element.ToLanguageElement() as Member;

                    if(!ShouldMoveDependecy(currentType, memberElement))
                        continue;

                    memberElement = memberElement.Clone() as Member;

                    SetValidVisibility(memberElement);
                    if(isNewAncestor)
                        memberElement.IsAbstract = true;
                    else {
                        memberElement.IsVirtual = true;
                        if(memberElement is Method)
                            ReplaceNodesWithThrowStatement(memberElement);

                        if(memberElement is Property) {
                            Property property = memberElement as Property;
                            property.IsAutoImplemented = true;
                            property.IsAbstract = false;
                            property.IsVirtual = true;
                        }
                    }
                    result.Add(memberElement);
                }
            }

            return result;
        }

        /// <summary>
        /// Private members and private property accessors become protected so a derived type can
        /// reach them; other visibilities are kept.
        /// </summary>
        static void SetValidVisibility(Member memberElement) {
            if(memberElement.Visibility == MemberVisibility.Private)
                memberElement.Visibility = MemberVisibility.Protected;

            Property property = memberElement as Property;
            if(property != null) {
                if(property.Getter != null && property.Getter.Visibility == MemberVisibility.Private)
                    property.Getter.Visibility = MemberVisibility.Protected;
                if(property.Setter != null && property.Setter.Visibility == MemberVisibility.Private)
                    property.Setter.Visibility = MemberVisibility.Protected;
            }
        }

        /// <summary>
        /// Removes all child nodes and adds the throw statement as the only one.
        /// </summary>
        void ReplaceNodesWithThrowStatement(LanguageElement languageElement) {
            if(languageElement == null)
                return;

            languageElement.RemoveAllNodes();
            languageElement.AddNode(GetThrowStatement());
        }

        /// <summary>
        /// Native C++ gets a snippet with only a caret placeholder between indented lines instead
        /// of a throw. Managed C++ uses a managed object creation, and other languages create
        /// NotImplementedException with a plain object creation.
        /// </summary>
        LanguageElement GetThrowStatement() {
            if(ParserServices.LanguageService.IsNativeCPlusPlus)
                return new SnippetCodeElement(Environment.NewLine + MissingConstructorsHelper.DefaultIndent +
                                             DevExpress.SolriNex.Core.Helper.CaretCaption + Environment.NewLine +
                                             MissingConstructorsHelper.DefaultIndent);

            Throw exceptionThrow = new Throw();
            TypeReferenceExpression exceptionRef = new TypeReferenceExpression("NotImplementedException");
            if(ParserServices.LanguageService.IsCPlusPlus)
                exceptionThrow.Expression = new ManagedObjectCreationExpression(exceptionRef);
            else
                exceptionThrow.Expression = new ObjectCreationExpression(exceptionRef);
            return exceptionThrow;
        }

        /// <summary>
        /// Sets the class's primary ancestor to the short name of Declaration.AncestorName and
        /// applies AncestorVisibility. This happens only when a class exists, CanCreateNewBaseClass
        /// is false and an ancestor name is given.
        /// </summary>
        void SetTypePrimaryAccessor(LanguageElement targetDeclaration) {
            Class classDeclaration = Declaration.GetClassDeclaration(targetDeclaration);
            if(classDeclaration != null && !Declaration.CanCreateNewBaseClass && !string.IsNullOrEmpty(Declaration.AncestorName)) {
                string ancestorShortName = Helper.GetShortTypeName(Declaration.AncestorName);
                classDeclaration.PrimaryAncestorType = new TypeReferenceExpression(ancestorShortName);
                classDeclaration.Visibility = Declaration.AncestorVisibility;
            }
        }

        /// <summary>
        /// The method name is built from Declaration.MethodName, not the element's current name,
        /// with an empty description. The class name is wrapped with the class-name prompt.
        /// </summary>
        void AddTextFieldsIntoDeclarationElements(LanguageElement targetDeclaration) {
            Method methodDeclaration = Declaration.GetMethodDeclaration(targetDeclaration);
            if(methodDeclaration != null)
                methodDeclaration.Name = Helper.WrapIntoField(Declaration.MethodName, string.Empty);
            Class classDeclaration = Declaration.GetClassDeclaration(targetDeclaration);
            if(classDeclaration != null) {
                classDeclaration.Name = Helper.WrapIntoField(classDeclaration.Name, STR_ClassFieldDescription);
            }
        }

        /// <summary>
        /// Each project name is added once, compared with case-sensitive string equality; a null
        /// project throws.
        /// </summary>
        public void AddSourceProject(IProjectElement project) {
            string projectName = project.Name;
            if(SourceProjects.Contains(projectName))
                return;

            SourceProjects.Add(projectName);
        }        

        /// <summary>
        /// Empty type names and missing ancestors are skipped. The range covers the whole type
        /// reference when the ancestor resolves to a TypeReferenceExpression, and the first name
        /// range otherwise. The file name is empty when there is no first file.
        /// </summary>
        public void AddAncestorChange(string typeFullName, ITypeReferenceExpression primaryAncestor) {
            if(string.IsNullOrEmpty(typeFullName))
                return;

            if(primaryAncestor == null)
                return;

            string fileName = primaryAncestor.FirstFile != null ? primaryAncestor.FirstFile.Name : string.Empty;
            SourceRange range;
            TypeReferenceExpression typeRef = primaryAncestor.ToLanguageElement() as TypeReferenceExpression;
            if(typeRef != null)
                range = typeRef.Range;
            else
                range = primaryAncestor.FirstNameRange;

            AncestorChanges.Add(new AncestorChange(fileName, typeFullName, range));
        }

        /// <summary>
        /// Maps UnavailableReason to a message. Only the two maximum-exceeded reasons read options,
        /// so options may be null for the others.
        /// </summary>
        public string GetUnavailableReasonDescription(ConsolidationOptions options) {
            switch(this.UnavailableReason) {
                case ConsolidationUnavailableReason.DependentMembers:
                    return "One or more dependencies exist within this block of code. For now, SolriNex can only consolidate methods without references to members declared outside the method. We’re working hard to add this functionality to a future update.";

                case ConsolidationUnavailableReason.ParametersConsolidationFailed:
                    return "Parameters have different types. Unfortunately at this time SolriNex is not able to consolidate code blocks operating on different types. We’re working hard to add this functionality to a future update.";

                case ConsolidationUnavailableReason.ShouldReturn:
                    return "The code block contains one or more exit points that impact program flow. Unfortunately at this time SolriNex is not able to consolidate these code blocks. We’re working hard to add this functionality to a future update.";
                case ConsolidationUnavailableReason.DuplicateBelongsToLargerUnbreakableStructure:
                    return "The duplicate code block is part of a larger block that cannot be separated. Unfortunately at this time SolriNex is not able to consolidate these code blocks. We’re working hard to add this functionality to a future update.";
                case ConsolidationUnavailableReason.DuplicateConsistOfSeparateBlocks:
                    return "The duplicate code block consists of few separated code blocks. Unfortunately at this time SolriNex is not able to consolidate these code blocks. We’re working hard to add this functionality to a future update.";
                case ConsolidationUnavailableReason.PartialMatch:
                    return "The duplicate code blocks contain minor differences. Unfortunately at this time SolriNex is not able to consolidate these different code blocks. We’re working hard to add this functionality to a future update.";
                case ConsolidationUnavailableReason.MaximumParametersExceeded:
                    int maximumParametersExceeded = options.MaximumNumberOfIntroducedParameters;
                    return string.Format("The maximum number of parameters ({0}) for the resulting method exceeded.", maximumParametersExceeded);
                case ConsolidationUnavailableReason.MaximumTypeParametersExceeded:
                    int maxTypeParamsExceeded = options.MaximumNumberOfIntroducedTypeParameters;
                    return string.Format("The maximum number of type parameters ({0}) for the resulting method exceeded.", maxTypeParamsExceeded);
                case ConsolidationUnavailableReason.CircularReferencesResult:
                    return "Unfortunately we cannot find a suitable target location and so SolriNex is unable to consolidate these blocks of code at this time. This may be due to circular references or numerous dependencies that significantly increase the complexity of the consolidated code. If you would like to help us improve our consolidation engine, please click the Report link to report this issue.";

                case ConsolidationUnavailableReason.Unknown:
                default:
                    return "Unfortunately SolriNex is unable to consolidate this duplicate code. If you would like to help us improve the product, click the Report link to submit this issue to the SolriNex team.";
            }
        }

        #endregion

        #region Properties

        public bool CanApply {
            get { return _CanApply; }
            set { _CanApply = value; }
        }

        public ConsolidationUnavailableReason UnavailableReason {
            get { return _UnavailableReason; }
            set { _UnavailableReason = value; }
        }

        public ConsolidationDeclaration Declaration {
            get { return _Declaration; }
            set { _Declaration = value; }
        }

        /// <summary>
        /// Created on first read, so callers never get null.
        /// </summary>
        public List<ConsolidationCallingSide> CallingSides {
            get {
                if(_CallingSides == null)
                    _CallingSides = new List<ConsolidationCallingSide>();
                return _CallingSides; 
            }
        }

        /// <summary>
        /// Must run before CodeDifferences, GetDependencies or the parameter counts give meaningful
        /// results. Calling it again replaces the earlier differences.
        /// </summary>
        public void CreateCodeDifferences(DuplicateCodeBlock selectedCodeBlock, ConsolidationOptions options) {
            _CodeDifferences = new CodeDifferences(this, selectedCodeBlock, options);
        }

        public CodeDifferences CodeDifferences {
            get { return _CodeDifferences; }
        }

        public List<ConsolidationPosition> AvailablePositions {
            get {
                if(_AvailablePositions == null)
                    _AvailablePositions = new List<ConsolidationPosition>();
                return _AvailablePositions; 
            }
        }

        /// <summary>
        /// Lazily created list of distinct project names, filled by AddSourceProject.
        /// </summary>
        public List<string> SourceProjects {
            get { 
                if(_BlockProjects == null)
                    _BlockProjects = new List<string>();
                return _BlockProjects;
            }
        }

        public Dictionary<string, NameValueCollection> Structure {
            get {
                return Solution.Structure;
            }
        }

        public int BlocksCount {
            get {
                return Solution.BlocksCount;
            }
        }

        public bool AddShouldReturnParameter { get; set; }

        /// <summary>
        /// Does nothing for a null parameter. Otherwise every calling side receives it together
        /// with Declaration.
        /// </summary>
        internal void AddShouldReturnToCallingSides(Param shouldReturnParam) {
            if(shouldReturnParam == null)
                return;
            foreach(ConsolidationCallingSide callingSide in CallingSides)
                callingSide.AddShouldReturn(Declaration, shouldReturnParam);
        }

        /// <summary>
        /// Matches by reference identity. Returns null when the block is null or no calling side
        /// has it.
        /// </summary>
        internal ConsolidationCallingSide GetCallingSideForBlock(DuplicateCodeBlock block) {
            if(block == null)
                return null;

            foreach(ConsolidationCallingSide callingSide in CallingSides)
                if(callingSide.DuplicateBlock == block)
                    return callingSide;
            return null;
        }

        public bool HasAncestorDependencies { get; set; }

        /// <summary>
        /// Stays 0 until CreateCodeDifferences has run; the type-parameter count below does the
        /// same.
        /// </summary>
        public int NumberOfIntroducedParameters {
            get {
                if(_CodeDifferences == null)
                    return 0;
                return _CodeDifferences.NumberOfIntroducedParameters;
            }
        }

        public int NumberOfIntroducedTypeParameters {
            get {
                if(_CodeDifferences == null)
                    return 0;
                return _CodeDifferences.NumberOfIntroducedTypeParameters;
            }
        }

        internal void IntroduceParameterObjectIfNeeded() {
            int parametersCount = NumberOfIntroducedParameters;
            if(parametersCount < 2)
                return;

            Declaration.Declaration.GetMethod();
        }

        /// <summary>
        /// Removes parameters nothing refers to from the method, and the matching arguments from
        /// every calling side. Both use the same index list, so the two stay aligned. The Param
        /// objects are gathered before removal and removed together, so one removal does not shift
        /// the others. For example, unused indexes [0, 2] of (a, b, c) remove a and c.
        /// </summary>
        internal void RemoveUnusedParametersIfNeeded() {
            if(Declaration == null)
                return;

            Method method = Declaration.GetMethodDeclaration();
            if(method == null)
                return;

            List<int> unusedParamIndexes = GetUnusedParameters(method);
            if(unusedParamIndexes == null || unusedParamIndexes.Count == 0)
                return;

            LanguageElementCollection parametersList = new LanguageElementCollection();
            for(int i = 0; i < unusedParamIndexes.Count; i++) {
                int paramIndex = unusedParamIndexes[i];
                Param parameter = method.GetParameter(paramIndex);
                if(parameter != null)
                    parametersList.Add(parameter);
            }
            method.RemoveParameters(parametersList);

            for(int i = 0; i < CallingSides.Count; i++) {
                ConsolidationCallingSide callingSide = CallingSides[i];
                if(callingSide == null)
                    continue;
                callingSide.RemoveArguments(unusedParamIndexes);
            }
        }

        /// <summary>
        /// A parameter is unused when a lite reference search inside the method finds no usage. The
        /// search runs without filters, project cache or location checks, and with an external
        /// resolver. Returns zero-based indexes in declaration order, or an empty list when there
        /// are no parameters.
        /// </summary>
        List<int> GetUnusedParameters(Method method) {
            IParameterElementCollection parameters = method.Parameters;
            List<int> paramIndexes = new List<int>();
            if(parameters == null)
                return paramIndexes;

            ISourceTreeResolver externalResolver = new SourceTreeResolver();
            ReferenceSearcher referenceFinder = new ReferenceSearcher(externalResolver);
            referenceFinder.UseFilters = false;
            referenceFinder.UseProjectCache = false;
            referenceFinder.CheckReferenceLocation = false;
            referenceFinder.UsesExternalResolver = true;
            for(int i = 0; i < parameters.Count; i++) {
                IParameterElement parameter = parameters[i];
                IElementCollection usages = referenceFinder.FindLiteReferences(method, parameter, 1);
                if(usages == null || usages.Count == 0) {
                    paramIndexes.Add(i);
                }
            }

            return paramIndexes;
        }


        #endregion
    }

    /// <summary>
    /// Tallies consolidated blocks. Structure maps each project name to a NameValueCollection of
    /// parent type full names and parent member names.
    /// </summary>
    public class ConsolidationSolution {
        public int BlocksCount = 0;
        public Dictionary<string, NameValueCollection> Structure = new Dictionary<string, NameValueCollection>();

        public ConsolidationSolution() { }

        /// <summary>
        /// Blocks without a parent, parent type or project are ignored and not counted.
        /// NameValueCollection.Add keeps every value under one key, so two blocks in the same type
        /// store two names for that type.
        /// </summary>
        public void AddBlock(DuplicateCodeBlock block) {
            IElement parent = block.OriginalParent;
            if(parent == null)
                return;

            ITypeElement parentType = parent.ParentType;
            if(parentType == null)
                return;

            IProjectElement project = parent.Project;
            if(project == null)
                return;

            if(Structure.ContainsKey(project.Name)) {
                NameValueCollection types = Structure[project.Name];
                types.Add(parentType.FullName, parent.Name);
            } else {
                NameValueCollection types = new NameValueCollection();
                  types.Add(parentType.FullName, parent.Name);
                  Structure.Add(project.Name, types);
            }

            BlocksCount++;
        }
    }
}
