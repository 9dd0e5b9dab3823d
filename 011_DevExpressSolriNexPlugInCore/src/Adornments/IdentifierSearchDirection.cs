/*
 * Internal enum giving the side or sides of an identifier to search: left, right, or both.
 */
namespace DevExpress.SolriNex.PlugInCore.Adornments
{
   internal enum IdentifierSearchDirection { Left, Right, Both };
}
