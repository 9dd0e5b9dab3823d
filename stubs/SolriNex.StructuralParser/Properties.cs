// The structural parser (013) is this tree's own assembly in the product: it sees the tree's internals.
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DevExpress.SolriNex.StructuralParser")]
