using System.ComponentModel;
using System;

namespace DevExpress.SolriNex.StructuralParser
{
	// Underlying VB expression is MyClass.x
	[Serializable]
	internal class LiteMyClassExpression : LiteThisReferenceExpression, IMyClassExpression
	{
		public LiteMyClassExpression()
		{
		}

		/// <summary>
		/// Copies the base data from the source element, so clones carry the name over.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
		{
			base.CloneDataFrom(source, options);
			if (source == null)
				return;
		}
		#region ICloneable Members

		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options)
		{
			LiteMyClassExpression element = new LiteMyClassExpression();
			element.CloneDataFrom(this, options);
			return element;
		}
		#endregion
		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.MyClassExpression; }
		}
	}
}
