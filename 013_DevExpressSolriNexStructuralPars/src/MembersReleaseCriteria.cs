/*
 * Predicate that decides from member type, priority and current time whether members are released.
 */
namespace DevExpress.SolriNex.StructuralParser {
	public delegate bool MembersReleaseCriteria(ICachedMemberType type, IPriority priority, long currentTime);
}
