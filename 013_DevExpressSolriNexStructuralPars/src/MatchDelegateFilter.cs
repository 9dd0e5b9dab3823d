/*
 * Accepts a method element only when its signature fits a given delegate. The constructor resolves
 * the delegate's parameter types once and keeps them. Apply then reuses them for every candidate:
 * it first activates the candidate as a generic if needed, then checks the parameters under the
 * conversion mode, then checks the types.
 */
using System;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis;

namespace DevExpress.SolriNex.StructuralParser {

	public class MatchDelegateFilter : ElementFilterBase {
		private ISourceTreeResolver _Resolver;
		private IDelegateElement _Delegate;
		private IElement _StartElement;
		private LiteExpressionCollection _Arguments;
		private System.Collections.Hashtable _ArgumentTypes;
		private TypeConversionMode _Mode;

		/// <summary>
		/// The start element defaults to null, and the mode defaults to ImplicitConversion through
		/// the longer overloads.
		/// </summary>
		public MatchDelegateFilter(ISourceTreeResolver resolver, IDelegateElement delegateDecl)
			: this(resolver, delegateDecl, null) {
		}

		public MatchDelegateFilter(ISourceTreeResolver resolver, IDelegateElement delegateDecl, IElement startElement)
			: this(resolver, delegateDecl, startElement, TypeConversionMode.ImplicitConversion) {
		}

		/// <summary>
		/// The resolver and the delegate are required. The start element may be null and is passed
		/// through to the signature checks.
		/// </summary>
		public MatchDelegateFilter(ISourceTreeResolver resolver, IDelegateElement delegateDecl, IElement startElement, TypeConversionMode mode) {
			if (resolver == null) {
				throw new ArgumentNullException("resolver");
			}
			if (delegateDecl == null) {
				throw new ArgumentNullException("delegateDecl");
			}
			_Resolver = resolver;
			_Delegate = delegateDecl;
			_StartElement = startElement;
			_Mode = mode;

			// The delegate's parameter types act as the argument list when a generic candidate is
			// activated in Apply.
			ITypeReferenceExpressionCollection arguments = TypeInferenceHelper.GetParameterTypes(delegateDecl.Parameters);
			_Arguments = new LiteExpressionCollection();
			_Arguments.AddRange(arguments);

			_ArgumentTypes = ArgumentsHelper.ResolveArgumentTypes(resolver, _Arguments, false);
		}

		/// <summary>
		/// Returns false for any element that is not a method.
		/// </summary>
		public override bool Apply(IElement element) {
			IMethodElement method = element as IMethodElement;
			if (method == null) {
				return false;
			}
			// Activation may return null when the generic method cannot be built from the
			// delegate's parameter types, and that candidate is then rejected.
			method = GenericElementActivator.ActivateMemberIfNeeded(_Resolver, method, _Arguments, null, _ArgumentTypes) as IMethodElement;
			if (method == null) {
				return false;
			}
			// compare parameters
			if (!SignatureHelper.DelegateParametersMatch(_Resolver, _StartElement, method.Parameters, _Delegate.Parameters, _Mode)) {
				return false;
			}
			// compare types
			if (!SignatureHelper.TypesMatch(_Resolver, _StartElement, method, _Delegate)) {
				return false;
			}
			return true;
		}
	}
}
