/*
 * Event handler that receives the sender and the found reference.
 */
namespace DevExpress.SolriNex.StructuralParser {
	public delegate void ReferenceFoundEventHandler(object sender, IElement reference);
}
