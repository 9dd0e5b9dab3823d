/*
 * Filter that accepts element reference expressions and does not descend into their children.
 */
namespace DevExpress.SolriNex.StructuralParser.Query {
	internal class ElementReferenceFilter : ElementFilterBase {
		
		private bool IsElementReference(IElement element) {
			return element is IElementReferenceExpression;
		}

		public override bool Apply(IElement element) {
			return IsElementReference(element);
		}

		public override bool SkipChildren(IElement element) {
			return IsElementReference(element);
		}
	}
}
