// Stand-in link from the element tree to the resolver that the structural parser's ParserServices registers.
namespace DevExpress.SolriNex.StructuralParser {
	public static class ParserServicesLink {
		public static ISourceTreeResolver Resolver { get; set; }
	}
}
