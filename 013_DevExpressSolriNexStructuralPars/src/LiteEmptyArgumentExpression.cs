/*
 * A leaf expression for an omitted argument: it has no children, ignores visitors and replacement,
 * and resolves by passing itself to the resolver as an IEmptyArgumentExpression.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser
{
	internal class LiteEmptyArgumentExpression : LiteExpression, IEmptyArgumentExpression
	{
		protected override void Accept(IElementVisitor visitor)
		{
		}
		protected override IEnumerable<IElement> GetAllChildren()
		{
			yield break;
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
		{
		}
		public override IElement Resolve(ISourceTreeResolver resolver)
		{
			// A null resolver returns null instead of making a call.
			if (resolver == null)
				return null;
			else
				return resolver.Resolve((IEmptyArgumentExpression)this);
		}
		public override int ImageIndex
		{
			get { return 18; }
		}
		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.EmptyArgumentExpression; }
		}
	}
}
