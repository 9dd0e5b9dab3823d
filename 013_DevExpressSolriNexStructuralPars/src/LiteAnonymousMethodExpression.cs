/*
 * Represents an anonymous method expression with a parameter list, a list of body children, an
 * async flag, a parameter-list-omitted flag and a single source range. Both lists are allocated
 * only when something is added to them. Read-only views such as Parameters and CodeChildren return
 * shared empty collections instead, while mutators go through private properties that create the
 * lists on demand. Visiting, child enumeration and replacement take parameters before body
 * children, and WriteData and ReadData must keep their field order in step.
 */
using System.Collections;
using System;
using System.IO;
using System.ComponentModel;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser
{
	[Serializable]
	internal class LiteAnonymousMethodExpression : LiteExpression, IAnonymousMethodExpression
	{
		/// <summary>
		/// Name defaults to an empty string rather than null.
		/// </summary>
		public LiteAnonymousMethodExpression()
			: this(string.Empty)
		{
		}
		public LiteAnonymousMethodExpression(string name)
		{
			_Name = name;
		}
		bool _IsAsynchronous;
		bool _ParameterListOmitted;
		#region Backing Elements
		string _Name;
		LiteParameterElementCollection _ParametersList;
		IElementCollection _ChildrenList;
		TextRange _Range;
		#endregion
		#region IWithParametersModifier
		/// <summary>
		/// Interface parameters are cast with as, so a parameter that is not a LiteParameterElement
		/// arrives as null; AddParameter and InsertParameter then return without change.
		/// </summary>
		void IWithParametersModifier.AddParameter(IParameterElement parameter)
			{ AddParameter(parameter as LiteParameterElement); }
		void IWithParametersModifier.RemoveParameter(IParameterElement parameter)
			{ RemoveParameter(parameter as LiteParameterElement); }
		void IWithParametersModifier.InsertParameter(int index, IParameterElement parameter)
			{ InsertParameter(index, parameter as LiteParameterElement); }
		#endregion

		LiteParameterElementCollection ParametersList
		{
			get
			{
				if (_ParametersList == null)
					_ParametersList = new LiteParameterElementCollection();
				return _ParametersList;
			}
		}
		/// <summary>
		/// Only the latest range is kept in _Range, so each call overwrites the previous one while
		/// the base still records the location.
		/// </summary>
		public override void AddLocation(SourceFile file, TextRange range, TextRange nameRange)
		{
			base.AddLocation(file, range, nameRange);
			_Range = range;
		}
		/// <summary>
		/// Parameters are searched first, and the method stops at the first list that contains
		/// oldElement; if neither list holds it, nothing changes.
		/// </summary>
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
		{
			if (LiteElementHelper.Contains(_ParametersList, oldElement))
			{
				LiteElementHelper.Replace(_ParametersList, oldElement, newElement);
				return;
			}
			if (LiteElementHelper.Contains(_ChildrenList, oldElement))
			{
				LiteElementHelper.Replace(_ChildrenList, oldElement, newElement);
				return;
			}

		}
		protected override void Accept(IElementVisitor visitor)
		{
			if (_ParametersList != null)
				LiteModelUtils.VisitNodeList(_ParametersList, visitor);
			if (_ChildrenList != null)
				LiteModelUtils.VisitNodeList(_ChildrenList, visitor);
		}
		protected override IEnumerable<IElement> GetAllChildren()
		{
			if (_ParametersList != null)
			{
				foreach (IElement element in _ParametersList)
					yield return element;
			}
			if (_ChildrenList != null)
			{
				foreach (IElement element in _ChildrenList)
					yield return element;
			}
		}
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
		{
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			// A source of another type contributes only its base data.
			LiteAnonymousMethodExpression sourceMethodExpression = source as LiteAnonymousMethodExpression;
			if (sourceMethodExpression == null)
				return;
			_Name = sourceMethodExpression._Name;
			_Range = sourceMethodExpression._Range.Clone();
			_IsAsynchronous = sourceMethodExpression._IsAsynchronous;
			_ParameterListOmitted = sourceMethodExpression._ParameterListOmitted;
			// Lists are deep-cloned rather than shared, then passed to SetParent so the copies
			// belong to the new element.
			if (sourceMethodExpression._ParametersList != null)
			{
				_ParametersList = sourceMethodExpression._ParametersList.DeepClone(options) as LiteParameterElementCollection;
				SetParent(_ParametersList);
			}
			if (sourceMethodExpression._ChildrenList != null)
			{
				_ChildrenList = (IElementCollection)sourceMethodExpression._ChildrenList.DeepClone(options);
				SetParent(_ChildrenList);
			}
		}
		/// <summary>
		/// Body children go to ChildrenList, which is allocated here if it does not exist yet.
		/// </summary>
		public override void AddChild(LiteElement element)
		{
			if (element == null)
				return;
			LiteElementHelper.AddElement(this, ChildrenList, (ISerializableElement)element);
		}
		#region Parameter Methods
		public void AddParameter(LiteParameterElement parameter)
		{
			if (parameter == null)
				return;
			LiteElementHelper.AddElement(this, ParametersList, (ISerializableElement)parameter);
		}
		public void AddParameters(LiteParameterElementCollection parameters)
		{
			if (parameters == null)
				return;
			LiteElementHelper.AddElements(this, ParametersList, parameters);
		}
		/// <summary>
		/// Clearing goes through ParametersList, which allocates the list if needed; passing null
		/// leaves an empty list.
		/// </summary>
		public void SetParameters(LiteParameterElementCollection parameters)
		{
			ParametersList.Clear();
			AddParameters(parameters);
		}
		public void RemoveParameter(LiteParameterElement parameter)
		{
			LiteElementHelper.RemoveElement(_ParametersList, parameter);
		}
		public void InsertParameter(int index, LiteParameterElement parameter)
		{
			if (parameter == null)
				return;
			LiteElementHelper.InsertElement(this, ParametersList, index, (ISerializableElement)parameter);
		}

		#endregion
		#region ICloneable Members

		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options)
		{
			LiteAnonymousMethodExpression element = new LiteAnonymousMethodExpression();
			element.CloneDataFrom(this, options);
			return element;
		}
		#endregion
		#region LiteElement Members
		#region Resolve
		public override IElement Resolve(ISourceTreeResolver resolver)
		{
			if (resolver == null)
				return null;
			else
				return resolver.Resolve((IAnonymousMethodExpression)this);
		}
		#endregion
		#region Read/Write
		/// <summary>
		/// Fields are written as range, async flag, omitted flag, parameters, children. ReadData
		/// reads them back in exactly this order, so a new field must be added at the same place in
		/// both.
		/// </summary>
		public override void WriteData(BinaryWriter writer)
		{
			base.WriteData(writer);
			WriteRange(writer, _Range);
			writer.Write(_IsAsynchronous);
			writer.Write(_ParameterListOmitted);
			Write(writer, _ParametersList);
			Write(writer, _ChildrenList);
		}
		public override void ReadData(BinaryReader reader)
		{
			base.ReadData(reader);
			_Range = ReadRange(reader);
			_IsAsynchronous = reader.ReadBoolean();
			_ParameterListOmitted = reader.ReadBoolean();
			// Passed by ref because the field may be null and is assigned by the read.
			ReadElements(ref _ParametersList, reader, FirstSourceFile);
			ReadElements(ref _ChildrenList, reader, FirstSourceFile);
		}
		#endregion
		#region SourceRangeProvider methods
		/// <summary>
		/// Both ends of the stored range are reset to (-1, -1) whatever index is removed, since
		/// only one range is tracked.
		/// </summary>
		public override void RemoveLocationAt(int index)
		{
			base.RemoveLocationAt(index);
			_Range.Start.Set(-1, -1);
			_Range.End.Set(-1, -1);
		}
		#endregion
		#endregion
		#region IWithParameters Members
		private IElementCollection ChildrenList
		{
			get
			{
				if (_ChildrenList == null)
					_ChildrenList = new IElementCollection();
				return _ChildrenList;
			}
		}

		public override string Name
		{
			get { return _Name; }
			set { _Name = value; }
		}
		public override IElementCollection CodeChildren
		{
			get
			{
				 if (_ChildrenList == null)
					 return EmptyLiteElements.EmptyIElementCollection; 
				 return _ChildrenList; 
			}
		}
		#endregion
		#region IWithParameters Members

		public IParameterElementCollection Parameters
		{
			get
			{
				 if (_ParametersList == null)
					 return EmptyLiteElements.EmptyIParameterElementCollection; 
				 return _ParametersList; 
			}
			// A collection that is not a LiteParameterElementCollection becomes null through the
			// as cast, so the setter then clears all parameters.
			set
			{
				SetParameters(value as LiteParameterElementCollection);
			}
		}
		#endregion
		#region LiteElement Members	
		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.AnonymousMethodExpression; }
		}

		public override int ImageIndex
		{
			get { return 58; }
		}

		/// <summary>
		/// Returns a new one-element collection on every call when a range is set, otherwise the
		/// shared empty collection.
		/// </summary>
		public override ITextRangeCollection Ranges
		{
			get
			{
				if (_Range.IsEmpty)
					return EmptyLiteElements.EmptyTextRangeCollection;
				else
					return new TextRangeCollection() { _Range };
			}
		}
		public override TextRange FirstRange
		{
			get { return _Range; }
		}
		#endregion
		public bool IsAsynchronous
		{
			get { return _IsAsynchronous; }
			set { _IsAsynchronous = value; }
		}
		public virtual bool ParameterListOmitted
		{
			get { return _ParameterListOmitted; }
			set { _ParameterListOmitted = value; }
		}
	}
}
