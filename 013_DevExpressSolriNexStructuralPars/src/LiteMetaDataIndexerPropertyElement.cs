/*
 * Models an indexed property in the lightweight metadata tree by adding an ordered parameter list
 * to the ordinary property element; the list stays null until something is written to it. Cloning,
 * visiting, child enumeration, child replacement and binary serialization each run the base
 * property's step first and then handle the parameter list. Callers use either the public add, set
 * and remove methods or the IWithParametersModifier members, which cast the incoming parameter to
 * the concrete parameter type and forward it.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	internal class LiteMetaDataIndexerPropertyElement : LiteMetaDataPropertyElement, IWithParametersModifier {
		#region Fields
		private LiteParameterElementCollection _ParametersList;
		#endregion
		public LiteMetaDataIndexerPropertyElement() { }
		public LiteMetaDataIndexerPropertyElement(string name, LiteMetaDataTypeReferenceExpression type)
			: base(name, type) { }
		#region Private
		/// <summary>
		/// Creates the collection on first access so that mutators can add to it directly; readers
		/// go through Parameters instead, which avoids allocating an empty list.
		/// </summary>
		private LiteParameterElementCollection ParametersList {
			get {
				if (_ParametersList == null)
					_ParametersList = new LiteParameterElementCollection();
				return _ParametersList;
			}
		}
		#endregion
		#region LiteMetaDataElement implementation
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options) {
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			if (source is LiteMetaDataIndexerPropertyElement) {
				LiteMetaDataIndexerPropertyElement target = (LiteMetaDataIndexerPropertyElement)source;
				if (target._ParametersList != null) {
					// The source list is deep-cloned with the same options and handed to
					// SetParent, so it hangs under this clone rather than the source.
					_ParametersList = ((NodeList)target._ParametersList).DeepClone(options) as LiteParameterElementCollection;
					SetParent(_ParametersList);
				}
			}
		}
		protected override void Accept(IElementVisitor visitor) {
			base.Accept(visitor);
			if (_ParametersList != null)
				LiteModelUtils.VisitNodeList(_ParametersList, visitor);
		}
		IEnumerable<IElement> GetBaseAllChildren() {
			return base.GetAllChildren();
		}
		protected override IEnumerable<IElement> GetAllChildren() {
			foreach (IElement item in GetBaseAllChildren())
				yield return item;
			// Parameters are yielded after all base children, in the same order that Accept visits
			// them.
			if (_ParametersList != null) {
				foreach (IElement item in _ParametersList) yield return item;
			}
		}
		public void AddParameter(LiteMetaDataParameterElement parameter) {
			if (parameter == null) return;
			LiteElementHelper.AddElement(this, ParametersList, parameter);
		}
		public void AddParameters(LiteParameterElementCollection parameters) {
			if (parameters == null) return;
			LiteElementHelper.AddElements(this, ParametersList, parameters);
		}
		public void SetParameters(LiteParameterElementCollection parameters) {
			// Clearing first turns this into a replace; passing null leaves the list empty because
			// AddParameters returns early.
			ParametersList.Clear();
			AddParameters(parameters);
		}
		public void RemoveParameter(LiteMetaDataParameterElement parameter) {
			LiteElementHelper.RemoveElement(_ParametersList, parameter);
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options) {
			LiteMetaDataIndexerPropertyElement clone = new LiteMetaDataIndexerPropertyElement();
			clone.CloneDataFrom(this, options);
			return clone;
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement) {
			if (LiteElementHelper.Contains(_ParametersList, oldElement)) {
				LiteElementHelper.Replace(_ParametersList, oldElement, newElement);
			} else
				base.ReplaceChild(oldElement, newElement);
		}
		public override void WriteData(BinaryWriter writer) {
			base.WriteData(writer);
			LiteElement.Write(writer, _ParametersList);
		}
		public override void ReadData(BinaryReader reader) {
			base.ReadData(reader);
			// Must mirror WriteData: base data first, then the parameter list, or every later read
			// starts at the wrong stream position.
			ReadElements(ref _ParametersList, reader);
		}
		#endregion
		#region public

		#region IIndexedProperty Implementation
		public override bool IsIndexed {
			get { return true; }
		}
		public override IParameterElementCollection Parameters {
			get {
				if (_ParametersList == null)
					return EmptyLiteElements.EmptyIParameterElementCollection;
				return _ParametersList;
			}
			// A value that is not a LiteParameterElementCollection casts to null, so the setter
			// then just clears the parameters.
			set { SetParameters(value as LiteParameterElementCollection); }
		}
		#endregion

		#region IWithParametersModifier Implementation
		void IWithParametersModifier.AddParameter(IParameterElement parameter) {
			AddParameter(parameter as LiteMetaDataParameterElement);
		}
		void IWithParametersModifier.InsertParameter(int index, IParameterElement parameter) {
			// Inserts at the given index through the lazily created list, after casting the
			// parameter to the concrete type.
			LiteElementHelper.InsertElement(this, ParametersList, index, parameter as LiteMetaDataParameterElement);
		}
		void IWithParametersModifier.RemoveParameter(IParameterElement parameter) {
			RemoveParameter(parameter as LiteMetaDataParameterElement);
		}
		#endregion

		#endregion
	}
}
