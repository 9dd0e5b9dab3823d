/*
 * Represents a parameter that carries a default value expression, adding that one child to
 * everything the plain parameter element does. Cloning, replacement, the DefaultValue setter and
 * deserialization all store the expression through SetExpression, which reparents it to this
 * parameter. The default value is handled after the base parameter's data in visiting, in child
 * enumeration and in the binary stream.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	internal class LiteMetaDataOptionalParameterElement : LiteMetaDataParameterElement {
		#region Fields
		LiteMetaDataExpression _DefaultValue;
		#endregion
		#region Constructors & Destructor
		public LiteMetaDataOptionalParameterElement() { }
		public LiteMetaDataOptionalParameterElement(string name, ITypeReferenceExpression type)
			: base(name, type) { }
		#endregion

		#region LiteMetaDataElement Implementation
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			if (_DefaultValue != null)
				visitor.Visit(_DefaultValue);
		}
		IEnumerable<IElement> GetBaseAllChildren() {
			return base.GetAllChildren();
		}
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement item in GetBaseAllChildren())
				yield return item;
			if (_DefaultValue != null) yield return _DefaultValue;
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			if (source is LiteMetaDataOptionalParameterElement) {
				LiteMetaDataOptionalParameterElement target = (LiteMetaDataOptionalParameterElement)source;
				if (target._DefaultValue != null)
					SetExpression(target._DefaultValue.Clone(options) as LiteMetaDataExpression);
			}
		}

		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			// Uses a reference comparison, so only the exact default-value node is swapped; any
			// other element is delegated to the base parameter.
			if (_DefaultValue == oldElement)
				SetExpression(newElement as LiteMetaDataExpression);
			else
				base.ReplaceChild(oldElement, newElement);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteMetaDataOptionalParameterElement clone = new LiteMetaDataOptionalParameterElement();
			clone.CloneDataFrom(this, options);
			return clone;
		}
		/// <summary>
		/// Passing null clears the default value and sets no parent.
		/// </summary>
		void SetExpression(LiteMetaDataExpression exp) {
			_DefaultValue = exp;
			if (_DefaultValue != null)
				_DefaultValue.SetParent(this);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			// Read back at the same position WriteData wrote it, directly after the base parameter
			// data.
			SetExpression((LiteMetaDataExpression)Read(reader));
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			Write(writer, _DefaultValue);
		}
		#endregion

		#region public

		#region LiteElement Implementation
		public override LanguageElementType ElementType {
			get { return LanguageElementType.Parameter; }
		}
		#endregion

		#region IParameterElement Implementation
		public override bool IsOptional {
			get { return true; }
		}
		#endregion
		#region IOptionalParameterElement Implementation
		public override IExpression DefaultValue {
			get { return _DefaultValue; }
			// An expression of another type casts to null, which clears the default value.
			set { SetExpression(value as LiteMetaDataExpression); }
		}
		#endregion

		#endregion
	}
}
