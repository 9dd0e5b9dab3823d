/*
 * Supplies resolvers and cached resolution data to normalization: a source tree resolver, resolved
 * scopes, per-element variable caches and their map, and lookups for first declarations, first
 * references and the references of a variable, optionally limited by a count.
 */
using System.Collections.Generic;
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
	public interface INormalizationResolverProvider {
		ISourceTreeResolver RequestResolver();
		ScopeResolveResult RequestResolvedScope(IElement element);
		VariablesCache RequestVariablesCache(IElement element);
		VariablesCache BuildVariablesCache(IElement memberScope);

		IEnumerable<KeyValuePair<IElement, VariablesCache>> VariablesCacheMap { get; }
		IElement GetFirstDeclaration(IExpression expr);
		IElement GetFirstReference(IElement scope, IBaseVariable variable);
		IEnumerable<IElement> GetReferences(IElement scope, IBaseVariable local);
		IEnumerable<IElement> GetReferences(IElement scope, IBaseVariable local, int count);
	}
}
