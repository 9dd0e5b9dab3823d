/*
 * How members a duplicate depends on are handled: ancestor members, parameters, or method only.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public enum DependencyMembersConsolidation {
		CreateVirtualOrAbstractMembersInAncestor,
		PassDependenciesAsParameters,
		MethodOnly
	}
}
