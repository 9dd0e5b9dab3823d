/*
 * Narrows the unused-declaration search to variables, meaning fields, locals and parameters typed
 * as IBaseVariable, and reports parameters under their own issue name. CanCheckUnusedDeclaration
 * rules out declarations whose existence or signature is set from outside the code being checked:
 * non-private or ASPX fields, delegate and event parameters, setter value parameters, arglist
 * parameters, abstract, extern, interface, override, virtual and explicit members, serialization
 * constructors, event handlers, extension method parameters, DllImport members, interface
 * implementations, and Machine.Specifications fields. GetSearchScope keeps the reference search
 * for locals inside their member and sends other variables to their file. For optional parameters,
 * FilterReferencesByScope drops references from outside the search scope.
 */
using System;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core
{
    public class UnusedLocalIssueSearcher : UnusedElementIssueSearcher
    {
        /// <summary>
        /// True only when the parameter's direct parent is an anonymous method expression.
        /// </summary>
        private bool IsAnonymousMethodParameter(IElement element)
        {
            if (element == null)
                return false;

            IParameterElement parameter = element as IParameterElement;
            if (parameter == null)
                return false;

            IAnonymousMethodExpression parameterParent = element.Parent as IAnonymousMethodExpression;
            return parameterParent != null;
        }

        private bool IsArglistParameter(IElement element)
        {
            IParameterElement parameter = element as IParameterElement;
            if (parameter == null)
                return false;

            return parameter.IsArgList;
        }

        /// <summary>
        /// Detects the implicit value parameter of a property setter. Its parent method must belong
        /// to a property and have a name starting with "set_", compared without regard to case.
        /// </summary>
        private bool IsSetParameter(IElement element)
        {
            if (element == null)
                return false;

            IParameterElement parameter = element as IParameterElement;
            if (parameter == null)
                return false;

            IMethodElement method = parameter.Parent as IMethodElement;
            if (method == null)
                return false;

            if(method.ParentProperty == null)
                return false;

            string name = method.Name;
            if (string.IsNullOrEmpty(name))
                return false;

            return name.StartsWith("set_", StringComparison.InvariantCultureIgnoreCase);
        }

        /// <summary>
        /// The scope passed in is the solution supplied by the base walk, so JavaScript variables
        /// are searched across the whole solution. Locals are searched in their enclosing method,
        /// property or event. All other declarations are searched in their first file.
        /// </summary>
        protected override IElement GetSearchScope(IElement scope, IElement declaration)
        {
            IBaseVariable variable = declaration as IBaseVariable;
            if (variable == null)
                return declaration.FirstFile;

            if(variable.InJavaScript())
                return scope;

            if(variable.IsLocal)
                return declaration.ParentMethodOrPropertyOrEvent;

            return declaration.FirstFile;
        }

        protected override Type[] GetDeclarationTypes()
        {
            return new Type[] { typeof(IBaseVariable) };
        }

        protected override bool CanCheckUnusedDeclaration(ScopeResolveResult resolveResult, IElement declaration)
        {
            if (declaration == null)
                return false;

            IFieldElement field = declaration as IFieldElement;
            if (field != null)
            {
                // Only private fields that do not come from ASPX tags are checked, because other
                // fields can be referenced outside this file.
                if (field.Visibility != MemberVisibility.Private || field.IsAspxTag)
                    return false;
            }

            IElement parent = declaration.Parent;
            if (parent is IDelegateElement)
                return false;

            if (string.IsNullOrEmpty(declaration.Name))
                return false;

            if (declaration.IsStatementScopeDeclaration())
                return false;

            if (IsSetParameter(declaration))
                return false;

            if (IsArglistParameter(declaration))
                return false;

            // supportsTypes stays true when the language ID is unknown. Anonymous method
            // parameters are therefore checked only for a known language that has no types.
            if (IsAnonymousMethodParameter(declaration))
            {
                bool supportsTypes = true;
                string languageID = ParserServices.LanguageService.GetLanguageID(declaration);
                if (!string.IsNullOrEmpty(languageID))
                    supportsTypes = ParserServices.LanguageService.SupportsTypes(languageID);
                if(supportsTypes)
                    return false;
            }

            IWithParameters withParameters = parent as IWithParameters;
            IMemberElement member = parent as IMemberElement;

            if (member != null && member.IsExplicitInterfaceMember)
                return false;

            if (member is IEventElement)
                return false;

            // Parameters of abstract or extern members, or of members declared in an interface,
            // are not checked.
            if (withParameters != null && member != null)
            {
                if(member.IsAbstract || member.IsExtern || member.GetParent(LanguageElementType.Interface) != null)
                    return false;
            }

            // Parameters of override, virtual or explicit members keep the signature that a base
            // or interface declares.
            if (declaration is IParameterElement && member != null)
            {
                if (member.IsOverride || member.IsVirtual || member.IsExplicitInterfaceMember)
                    return false;

                IMethodElement method = member as IMethodElement;
                if (method != null && method.IsSerializationConstructor)
                    return false;

                // An event handler's parameters are set by the event's delegate, so they are not
                // checked.
                if (IsEventHandler(resolveResult, member))
                    return false;
            }

            if (declaration is IExtensionMethodParam)
                return false;

            if (HasDllImportAttribute(member))
                return false;

            if (UnusedElementSearchHelper.IsInterfaceImplementedMember(member))
                return false;

            if (IsMSpecTestElement(declaration, resolveResult))
                return false;

            return true;
        }


        /// <summary>
        /// Machine.Specifications elements are private or protected lambda fields of the framework's types, which are used by the test runner.
        /// </summary>
        private bool IsMSpecTestElement(IElement declaration, ScopeResolveResult resolveResult)
        {
            IFieldElement field = declaration as IFieldElement;
            if (field == null || field.Expression == null)
                return false;

            if (field.Visibility != MemberVisibility.Private && field.Visibility != MemberVisibility.Protected)
                return false;

            var isLambda = field.Expression is IAnonymousMethodExpression || field.Expression is ILambdaExpression;
            if (!isLambda)
                return false;

            ITypeReferenceExpression typeReference = field.Type;
            // The field's declared type is resolved here, and a type that cannot be resolved means
            // no match.
            ITypeElement type = resolveResult.Resolver.GetDeclaration(typeReference) as ITypeElement;
            if (type == null)
                return false;

            string fullName = type.FullName;
            if (string.IsNullOrEmpty(fullName))
                return false;

            // The full name must equal one list entry exactly, with case-sensitive comparison.
            foreach (var node in STR_MachineSpecificationElements)
            {
                if (string.Compare(fullName, node, false) == 0)
                    return true;
            }

            return false;
        }

        /// <summary>
        /// Null passes through as null, which GetReferences treats as no references. Only optional
        /// parameters with a scope are filtered; every other declaration keeps its list unchanged.
        /// </summary>
        protected override IElementCollection FilterReferencesByScope(IElementCollection references, IElement declaration, IElement scope)
        {
            if (references == null)
                return null;

            IParameterElement parameter = declaration as IParameterElement;
            if (parameter != null && parameter.IsOptional && scope != null)
            {
                IElementCollection parameterReferences = new IElementCollection();
                foreach (IElement reference in references)
                {
                    if (reference != null && reference.IsParentedBy(scope))
                        parameterReferences.Add(reference);
                }
                return parameterReferences;
            }

            return base.FilterReferencesByScope (references, declaration, scope);
        }

        /// <summary>
        /// Full type names that IsMSpecTestElement compares against. Behaves_like`1 is written in
        /// the generic-arity form of the name.
        /// </summary>
        string[] STR_MachineSpecificationElements = new string[] { "Machine.Specifications.It", "Machine.Specifications.Behaves_like`1", "Machine.Specifications.Establish", "Machine.Specifications.Because", "Machine.Specifications.Cleanup" };

        /// <summary>
        /// Parameters are reported as "Unused parameter". Any other element, including null, gets
        /// the base name "Unused declaration".
        /// </summary>
        protected override string GetIssueName(IElement element)
        {
            if (element == null)
                return base.GetIssueName(element);

            if(element is IParameterElement)
                return "Unused parameter";
            
            return base.GetIssueName(element);
        }

    }
}
