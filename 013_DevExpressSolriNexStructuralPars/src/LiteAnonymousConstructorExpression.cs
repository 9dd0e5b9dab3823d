/*
 * An anonymous method expression that differs only in its element type; cloning builds this
 * subclass and copies all data through the inherited CloneDataFrom.
 */
namespace DevExpress.SolriNex.StructuralParser
{ 
	internal class LiteAnonymousConstructorExpression : LiteAnonymousMethodExpression, IAnonymousConstructorExpression
	{
		public override LiteElement Clone(ElementCloneOptions options)
		{
			LiteAnonymousConstructorExpression element = new LiteAnonymousConstructorExpression();
			element.CloneDataFrom(this, options);
			return element;
		}
		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.AnonymousConstructorExpression; }
		}
	}
}
