// Compact-element collections of this part that its files name and nobody declares.
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>
	/// Collections of compact elements, plus one shared empty instance of each collection
	/// interface. The project, expression and type-reference collections wrap List or NodeList and
	/// add typed AddRange overloads, casts and enumerators. EmptyLiteElements gives out fixed
	/// instances to callers that need a collection with no items.
	/// </summary>
	public class LiteProjectElementCollection : List<IProjectElement>, IProjectElementCollection {
		/// <summary>
		/// Each item is cast to IProjectElement, so an item of any other type throws
		/// InvalidCastException partway through, after the items before it have already been added.
		/// </summary>
		public void AddRange(ICollection projects) {
			foreach (object project in projects)
				Add((IProjectElement)project);
		}
	}
	public static class EmptyLiteElements {
		/// <summary>
		/// Each field is a single instance shared by every caller that reads it, so anything added
		/// to one is seen by all of them.
		/// </summary>
		public static readonly IProjectElementCollection EmptyIProjectElementCollection = new LiteProjectElementCollection();
		public static readonly IElementCollection EmptyIElementCollection = new IElementCollection();
		public static readonly ITextRangeCollection EmptyTextRangeCollection = new TextRangeCollection();
		public static readonly IParameterElementCollection EmptyIParameterElementCollection = new LiteParameterElementCollection();
		public static readonly ITypeReferenceExpressionCollection EmptyITypeReferenceExpressionCollection = new LiteTypeReferenceExpressionCollection();
		public static readonly IMemberElementCollection EmptyIMemberElementCollection = new LiteMemberElementCollection();
		public static readonly ITypeParameterCollection EmptyITypeParameterCollection = new LiteTypeParameterCollection();
		public static readonly ITypeParameterConstraintCollection EmptyITypeParameterConstraintCollection = new LiteTypeParameterConstraintCollection();
		public static readonly IExpressionCollection EmptyIExpressionCollection = new LiteExpressionCollection();
		public static readonly ISourceFileCollection EmptyISourceFileCollection = new ElementCollection<ISourceFile>(new ArrayList());
		public static readonly IAttributeElementCollection EmptyIAttributeElementCollection = new ElementCollection<IAttributeElement>(new ArrayList());
	}
}
namespace DevExpress.SolriNex.StructuralParser {
	public class LiteExpressionCollection : List<IExpression>, IExpressionCollection, ISerializableCollection {
		public CollectionType CollectionType { get { return CollectionType.Expression; } }
		public LiteExpressionCollection() { }
		public LiteExpressionCollection(IEnumerable<IExpression> expressions) : base(expressions) { }
		public void AddRange(ITypeReferenceExpressionCollection types) {
			// A null argument adds nothing; otherwise each type reference is appended in the order
			// the collection enumerates them.
			if (types != null)
				foreach (ITypeReferenceExpression type in types)
					Add(type);
		}
		/// <summary>
		/// An element that is not an IExpression becomes null through the as cast, so the result is
		/// -1 unless the list holds a null item.
		/// </summary>
		public int IndexOf(IElement element) { return base.IndexOf(element as IExpression); }
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Type references (a node list: the metadata converter builds type arguments as node lists).</summary>
	[System.Serializable]
	public class LiteTypeReferenceExpressionCollection : NodeList, ITypeReferenceExpressionCollection, IEnumerable<ITypeReferenceExpression> {
		/// <summary>
		/// Reports TypeReferenceExpression as the kind, which code that dispatches on
		/// CollectionType uses to tell this collection from the other element collections.
		/// </summary>
		public override CollectionType CollectionType { get { return CollectionType.TypeReferenceExpression; } }
		public LiteTypeReferenceExpressionCollection() { }
		public LiteTypeReferenceExpressionCollection(IEnumerable<ITypeReferenceExpression> types) {
			// Items are appended one by one through the NodeList Add, in the order the source
			// sequence yields them.
			foreach (ITypeReferenceExpression type in types)
				Add(type);
		}
		/// <summary>
		/// Hides the base indexer with a typed one; reading an item that is not an
		/// ITypeReferenceExpression throws InvalidCastException, and the setter accepts only type
		/// references.
		/// </summary>
		public new ITypeReferenceExpression this[int index] {
			get { return (ITypeReferenceExpression)base[index]; }
			set { base[index] = value; }
		}
		/// <summary>
		/// Lets foreach and LINQ see typed items by casting each stored object in turn; the cast
		/// throws on the first item of any other type.
		/// </summary>
		IEnumerator<ITypeReferenceExpression> IEnumerable<ITypeReferenceExpression>.GetEnumerator() {
			foreach (object type in (IEnumerable)this)
				yield return (ITypeReferenceExpression)type;
		}
	}
}
