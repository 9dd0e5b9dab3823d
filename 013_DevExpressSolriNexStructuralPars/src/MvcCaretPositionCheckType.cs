/*
 * Internal target of an MVC caret check: controller, action, or none.
 */
namespace DevExpress.SolriNex.StructuralParser {
	internal enum MvcCaretPositionCheckType {
		Controller,
		Action,
		None
	}
}
