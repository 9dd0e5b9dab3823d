/*
 * Adds an explicit this qualifier to unqualified references to members of the enclosing type; for
 * example, Count used inside its own class becomes this.Count. Supports admits only element
 * references that have no Source and are not type references. Execute resolves each reference's
 * declaration and builds the qualified copy only when the declaration sits directly in a type
 * equal to the reference's containing type. Any other case returns the element unchanged.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
    public class MemberQualificationRule : NormalizationRule {
        public MemberQualificationRule() { }

        private IElement CreateThisQualifierForElementReference(IReferenceExpression reference) {
            IElementReferenceExpression elementRef = reference as IElementReferenceExpression;
            if (elementRef == null)
                return null;
            // The new reference keeps the name and the logical range of the original.
            QualifiedElementReference result = new QualifiedElementReference(reference.Name, NormalizationUtils.GetLogicalRange(reference)) { Qualifier = new ThisReferenceExpression() };
            return result;
        }
        private IElement CreateThisQualifierForMethodReference(IReferenceExpression reference) {
            IMethodReferenceExpression methodReference = reference as IMethodReferenceExpression;
            if (methodReference == null)
                return null;
            MethodReferenceExpression result = new MethodReferenceExpression(reference.Name, NormalizationUtils.GetLogicalRange(reference)) { Qualifier = new ThisReferenceExpression() };
            return result;
        }
        /// <summary>
        /// Tries the element-reference form first, then the method-reference form. The chosen
        /// result is reduced to a common type with the original reference.
        /// </summary>
        private IElement CreateThisQualifier(IReferenceExpression reference) {
            IElement result = CreateThisQualifierForElementReference(reference);
            if (result != null)
                return NormalizationUtils.ReduceToCommonType(reference, result);
            result = CreateThisQualifierForMethodReference(reference);
            if (result != null)
                return NormalizationUtils.ReduceToCommonType(reference, result);
            return null;
        }
        public override IElement Execute(IElement element) {
            IReferenceExpression reference = element as IReferenceExpression;
            if (reference == null)
                return element;
            // A new resolver is created for every call.
            SourceTreeResolver resolver = new SourceTreeResolver();
            IElement declaration = resolver.FindFirstDeclaration(reference);
            if (declaration == null)
                return element;
            // The declaration's direct parent must be a type. Declarations whose parent is not a
            // type, such as a local whose parent is a method, are left alone.
            ITypeElement declarationParent = declaration.Parent as ITypeElement;
            if (declarationParent == null)
                return element;
            ITypeElement parentType = element.ParentType;
            if (parentType == null)
                return element;
            // Qualifies only when the declaring type equals the type that contains the reference,
            // as decided by TypeComparer.
            if (TypeComparer.TypesAreEqual(resolver, declarationParent, parentType)) {
                IElement result = CreateThisQualifier(reference);
                if (result == null)
                    return element;
                return result;
            }
            return element;
        }
        public override bool Supports(IElement element) {
            if (element == null)
                return false;
            if (!(element is IElementReferenceExpression))
                return false;
            if (element is ITypeReferenceExpression)
                return false;
            IWithSource source = element as IWithSource;
            // A reference that already has a Source, such as x.Count, is already qualified and is
            // skipped.
            return source != null && source.Source == null;
        }

        /// <summary>
        /// The tree is visited in a single recursive post-order pass, so children are handled
        /// before their parents.
        /// </summary>
        public override SourceTreeEnumerationMode EnumerationMode {
            get { return SourceTreeEnumerationMode.SingleRecursivePostOrderPass; }
        }
    }
}
