// Stand-in for the element tree's .NET language kinds (the language of an ASP.NET page's server code).
namespace DevExpress.SolriNex.StructuralParser {
	public enum DotNetLanguageType { Unknown, CSharp, Basic, Java, FSharp }
}
