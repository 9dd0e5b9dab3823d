// The part's tests reach its internal classes (ResXCodeGenerator, FileSymbolsBuilder) as the add-in's own assemblies do.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DevExpress.SolriNex.StructuralParser.Tests")]

