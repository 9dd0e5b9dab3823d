/*
 * Models a namespace node that merges several same-named namespaces into one. AddNamespace copies
 * another namespace's types and child namespaces into this element; it does not keep the other
 * element itself. AddTypes appends every type as it comes. AddNamespaces looks up each incoming
 * child by name and then adds it, merges it into an existing alias, or swaps a plain namespace for
 * a new alias that holds both. The Namespaces and Types lists are created lazily, so they are
 * never null once read, and the element reports no children to visitors or tree walks.
 */
using System.Collections.Generic;
using System;
using System.ComponentModel;

namespace DevExpress.SolriNex.StructuralParser
{
	[Serializable]
	internal class LiteAliasNamespaceElement : LiteSolidElement, INamespaceElement
	{
		public LiteAliasNamespaceElement()
		{
		}
		public LiteAliasNamespaceElement(string name)
		{
			_Name = name;
		}
		#region Backing 
		string _Name;
		LiteNamespaceElementCollection _Namespaces;
		LiteTypeElementCollection _Types;
		#endregion
		/// <summary>
		/// Linear scan that returns the first child namespace whose Name equals name, skipping null
		/// entries; returns null when none match.
		/// </summary>
		private INamespaceElement GetExistingNamespace(string name)
		{
			foreach (INamespaceElement currentNamespace in Namespaces)
				if (currentNamespace != null && currentNamespace.Name == name)
					return currentNamespace;
			return null;
		}
		private void AddNamespaces(INamespaceElementCollection namespaces)
		{
			if (namespaces == null)
				return;
			foreach (INamespaceElement currentNamespace in namespaces)
			{
				if (currentNamespace == null)
					continue;
				string name = currentNamespace.Name;
				INamespaceElement existingNamespace = GetExistingNamespace(name);
				// Each incoming name falls into one of three cases. Example: this holds plain
				// namespace "A" and another "A" arrives; the plain one is removed and replaced by
				// a new alias "A". That alias's types and sub-namespaces are the union of both,
				// merged recursively by the same rule.
				if (existingNamespace == null)
					Namespaces.Add(currentNamespace);
				else if (existingNamespace is LiteAliasNamespaceElement)
					((LiteAliasNamespaceElement)existingNamespace).AddNamespace(currentNamespace);
				else
				{
					Namespaces.Remove(existingNamespace);
					LiteAliasNamespaceElement mergedNamespace = new LiteAliasNamespaceElement(name);
					mergedNamespace.AddNamespace(existingNamespace);
					mergedNamespace.AddNamespace(currentNamespace);
					Namespaces.Add(mergedNamespace);
				}
			}

		}
		private void AddTypes(ITypeElementCollection types)
		{
			if (types == null)
				return;
			// Types are appended without any duplicate check, unlike namespaces, which are merged
			// by name.
			Types.AddRange(types);
		}

		/// <summary>
		/// Nothing is visited; merged content is reachable only through the Namespaces and Types
		/// properties.
		/// </summary>
		protected override void Accept(IElementVisitor visitor)
		{
		}
		protected override IEnumerable<IElement> GetAllChildren()
		{
			foreach (IElement element in EmptyLiteElements.EmptyIElementCollection)
				yield return element;
		}
		public override void ReplaceChild(LiteElement oldElement, LiteElement newElement)
		{
		}
		/// <summary>
		/// Base data is copied for any source, but the name and deep copies of both lists are taken
		/// only when the source is also an alias namespace.
		/// </summary>
		protected override void CloneDataFrom(LiteElement source, ElementCloneOptions options)
		{
			if (source == null)
				return;
			base.CloneDataFrom(source, options);
			if (!(source is LiteAliasNamespaceElement))
				return;
			LiteAliasNamespaceElement sourceNamespace = (LiteAliasNamespaceElement)source;
			_Name = sourceNamespace._Name;
			if (sourceNamespace.Types != null)
				_Types = sourceNamespace.Types.DeepClone(options) as LiteTypeElementCollection;
			if (sourceNamespace._Namespaces != null)
				_Namespaces = sourceNamespace._Namespaces.DeepClone(options) as LiteNamespaceElementCollection;
		}
		public void AddNamespace(INamespaceElement aNamespace)
		{
			if (aNamespace == null)
				return;
			AddTypes(aNamespace.Types);
			AddNamespaces(aNamespace.Namespaces);
		}
		#region ICloneable Members
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override LiteElement Clone(ElementCloneOptions options)
		{
			LiteAliasNamespaceElement element = new LiteAliasNamespaceElement();
			element.CloneDataFrom(this, options);
			return element;
		}
		#endregion
		INamespaceElementCollection INamespaceElement.Namespaces
		{
			get { return Namespaces; }
		}

		/// <summary>
		/// Allocated on first read, which is why the interface property never returns null.
		/// </summary>
		private LiteNamespaceElementCollection Namespaces
		{
			get
			{
				if (_Namespaces == null)
					_Namespaces = new LiteNamespaceElementCollection();
				return _Namespaces;
			}
		}
		ITypeElementCollection INamespaceElement.Types
		{
			get { return Types; }
		}
		private LiteTypeElementCollection Types
		{
			get
			{
				if (_Types == null)
					_Types = new LiteTypeElementCollection();
				return _Types;
			}
		}
		public override string Name
		{
			get
			{
				return _Name;
			}
			set
			{
				_Name = value;
			}
		}
		public override LanguageElementType ElementType
		{
			get { return LanguageElementType.AliasNamespace; }
		}
		public override int ImageIndex
		{
			get { return 32; }
		}
	}
}
