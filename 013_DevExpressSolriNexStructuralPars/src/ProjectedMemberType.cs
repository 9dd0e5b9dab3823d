/*
 * Internal kind of projected member: a method, a read-only property or a read-write property.
 */
namespace DevExpress.SolriNex.StructuralParser {
	internal enum ProjectedMemberType {
		Method,
		ReadOnlyProperty,
		ReadWriteProperty
	}
}
