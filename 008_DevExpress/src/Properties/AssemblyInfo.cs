// The loader stand-in sets the facade's load state.
using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("SolriNex.Loader")]
