/*
 * A leaf expression for a reference to the current instance that carries only an optional name. It
 * has no children, ignores visitors and replacement, and resolves by passing itself to the
 * resolver as an IThisReferenceExpression.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.ComponentModel;

namespace DevExpress.SolriNex.StructuralParser
{
	[Serializable]
	internal class LiteThisReferenceExpression : LiteExpression, IThisReferenceExpression
	{
		public LiteThisReferenceExpression()
		{
		}
		public LiteThisReferenceExpression(string name)
		{
			_Name = name;
		}
		protected override void Accept(IElementVisitor visitor)
		{
		}
		protected override IEnumerable<IElement> GetAllChildren()
		{
			yield break;
		}
		#region Back Store
		string _Name;
		#endregion
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
		{
			base.CloneDataFrom(source, options);
			if (source == null)
				return;
			// The name is copied from any LiteThisReferenceExpression source, subclasses included;
			// other sources leave it unset.
			if (source is LiteThisReferenceExpression)
				_Name = source.Name;
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
		{
		}
		#region ICloneable Members

		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options)
		{
			LiteThisReferenceExpression element = new LiteThisReferenceExpression();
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
				return resolver.Resolve((IThisReferenceExpression)this);
		}
		#endregion
		#region Read/Write
		/// <summary>
		/// Writes only base data, so _Name is not part of the stream. ReadData likewise reads only
		/// base data, which keeps the two in step.
		/// </summary>
		public override void WriteData(BinaryWriter writer)
		{
			base.WriteData(writer);
		}
		public override void ReadData(BinaryReader reader)
		{
			base.ReadData(reader);
		}
		#endregion
		public override string Name
		{
			get { return _Name; }
			set { _Name = value; }
		}

		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.ThisReferenceExpression; }
		}

		public override int ImageIndex
		{
			get { return 99; }
		}
	}
}
