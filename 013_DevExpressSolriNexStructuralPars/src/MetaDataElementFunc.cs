/*
 * Generic callback that takes one element and returns nothing.
 */
namespace DevExpress.SolriNex.StructuralParser {
	public delegate void MetaDataElementFunc<T>(T element);
}
