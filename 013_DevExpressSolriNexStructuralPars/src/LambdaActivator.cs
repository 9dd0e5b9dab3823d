/*
 * Internal delegate that takes a lambda and a delegate element and returns an anonymous method
 * expression.
 */
namespace DevExpress.SolriNex.StructuralParser {
    internal delegate IAnonymousMethodExpression LambdaActivator(IAnonymousMethodExpression lambda, IDelegateElement delegateElement);
}
