/*
 * A type reference expression that wraps one inner expression in parentheses. SetExpression is the
 * single place that stores the inner expression and makes this element its parent. The
 * constructor, cloning, reading, replacement and the Expression property all go through it.
 * Resolution treats the element as a parenthesized expression rather than as a type reference.
 */
using System.Collections.Generic;
using System.IO;
using System.ComponentModel;

namespace DevExpress.SolriNex.StructuralParser
{
	internal class LiteParenthesizedTypeReferenceExpression : LiteTypeReferenceExpression, IParenthesizedExpression
	{
		LiteExpression _Expression;
		public LiteParenthesizedTypeReferenceExpression()
		{
		}
		public LiteParenthesizedTypeReferenceExpression(LiteExpression expression)
		{
			SetExpression(expression);
		}
		private void SetExpression(LiteExpression expression)
		{
			_Expression = expression;
			if (_Expression == null)
				return;
			_Expression.SetParent(this);
		}
		/// <summary>
		/// Only the wrapped expression is visited; base.Accept is not called, so the inherited name
		/// qualifier is not visited here.
		/// </summary>
		protected override void Accept(IElementVisitor visitor)
		{
			if (_Expression != null)
				visitor.Visit(_Expression);
		}
		protected override IEnumerable<IElement> GetAllChildren()
		{
			if (_Expression != null)
				yield return _Expression;
		}
		
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
		{
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			LiteParenthesizedTypeReferenceExpression sourceExpression = source as LiteParenthesizedTypeReferenceExpression;
			// The inner expression is cloned after the base data, so the copy owns its own
			// instance.
			if (sourceExpression._Expression != null)
				SetExpression(sourceExpression._Expression.Clone(options) as LiteExpression);
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
		{
			if (this._Expression == oldElement)
				SetExpression(newElement as LiteExpression);
		}
		#region ICloneable Members

		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options)
		{
			LiteParenthesizedTypeReferenceExpression element = new LiteParenthesizedTypeReferenceExpression();
			element.CloneDataFrom(this, options);
			return element;
		}
		#endregion
		#region Resolve
		public override IElement Resolve(ISourceTreeResolver resolver)
		{
			if (resolver == null)
				return null;
			else
				return resolver.Resolve((IParenthesizedExpression)this);
		}
		#endregion
		#region Read/Write
		public override void WriteData(BinaryWriter writer)
		{
			base.WriteData(writer);
			// Written after the base data; ReadData reads it back at the same point.
			Write(writer, _Expression);
		}
		public override void ReadData(BinaryReader reader)
		{
			base.ReadData(reader);
			SetExpression((LiteExpression)Read(reader, FirstSourceFile));
		}
		#endregion

		public LiteExpression Expression
		{
			get { return _Expression; }
			set { SetExpression(value); }
		}
		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.ParenthesizedTypeReferenceExpression; }
		}

		#region IParenthesizedExpression Members

		IExpression IParenthesizedExpression.Expression
		{
			get { return _Expression; }
		}

		#endregion
		#region IGenericExpression Members
		/// <summary>
		/// Type arguments are ignored, so AddTypeArguments from the base class leaves this element
		/// unchanged.
		/// </summary>
		public override void AddTypeArgument(ITypeReferenceExpression argument)
		{
		}
		#endregion
	}
}
