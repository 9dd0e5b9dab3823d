/*
 * Kind of declaration that consolidation produces: a method or a class.
 */
namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    public enum ConsolidatedDeclarationType {
		Method,
		Class
	}
}
