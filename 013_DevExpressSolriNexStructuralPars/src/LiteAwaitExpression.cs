/*
 * Represents an await expression that wraps one operand. Every path that stores the operand
 * (constructor, ReadData, ReplaceChild, cloning) goes through the SourceExpression setter, which
 * makes this element the operand's parent. The operand is the only child seen by visitors, child
 * enumeration and serialization.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser
{
	internal class LiteAwaitExpression : LiteExpression, IAwaitExpression
	{
		LiteExpression _SourceExpression;

		public LiteAwaitExpression()
		{
		}
		public LiteAwaitExpression(LiteExpression sourceExpression)
			: this()
		{
			SourceExpression = sourceExpression;
		}

		public override LiteElement Clone(ElementCloneOptions options)
		{
			LiteAwaitExpression element = new LiteAwaitExpression();
			element.CloneDataFrom(this, options);
			return element;
		}

		public override IElement Resolve(ISourceTreeResolver resolver)
		{
			if (resolver == null)
				return null;
			else
				return resolver.Resolve((IAwaitExpression)this);
		}
		public override void WriteData(System.IO.BinaryWriter writer)
		{
			base.WriteData(writer);
			Write(writer, _SourceExpression);
		}
		public override void ReadData(System.IO.BinaryReader reader)
		{
			base.ReadData(reader);
			// Assigns through the property rather than the field, so the operand just read gets
			// this element as its parent.
			SourceExpression = (LiteExpression)Read(reader, FirstSourceFile);
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
		{
			// Matches by reference; a replacement that is not a LiteExpression becomes null and
			// clears the operand.
			if (_SourceExpression == oldElement)
				SourceExpression = newElement as LiteExpression;
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
		{
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			LiteAwaitExpression sourceAwaitExpression = source as LiteAwaitExpression;
			if (sourceAwaitExpression != null)
			{
				// The operand is cloned with the same options, so the copy does not share it with
				// the source.
				if (sourceAwaitExpression._SourceExpression != null)
					SourceExpression = sourceAwaitExpression._SourceExpression.Clone(options) as LiteExpression;
			}
		}
		protected override void Accept(IElementVisitor visitor)
		{
			if (_SourceExpression != null)
				visitor.Visit(_SourceExpression);
		}
		protected override IEnumerable<IElement> GetAllChildren()
		{
			if (_SourceExpression != null)
				yield return _SourceExpression;
		}

		public LiteExpression SourceExpression
		{
			get { return _SourceExpression;	}
			set
			{
				_SourceExpression = value;
				if (_SourceExpression == null)
					return;
				_SourceExpression.SetParent(this);
			}
		}
		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.AwaitExpression; }
		}

		public override int ImageIndex
		{
			get { return 0; }
		}

		IExpression IAwaitExpression.SourceExpression
		{
			get { return _SourceExpression; }
		}
	}
}
