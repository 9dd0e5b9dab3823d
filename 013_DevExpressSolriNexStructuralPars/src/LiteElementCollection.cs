/*
 * Holds LiteElement items that can be handed out as an IElementCollection copy or enumerated as
 * IElement, and reports itself as an element collection for serialization.
 */
using System.Collections.Generic;
using System.Collections;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.StructuralParser {
	class LiteElementCollection : System.Collections.ObjectModel.Collection<LiteElement>, ISerializableCollection {
		/// <summary>
		/// Builds a new collection on each call, so adding or removing items in the result does not
		/// change this one; the implicit conversion below behaves the same way.
		/// </summary>
		public IElementCollection ToIElementCollection() {
			IElementCollection result = new IElementCollection();
			result.AddRange(this);
			return result;
		}
		public static implicit operator IElementCollection(LiteElementCollection collection) {
			return collection.ToIElementCollection();
		}
		/// <summary>
		/// Yields lazily; the enumerator is disposed when enumeration finishes or is abandoned.
		/// </summary>
		public IEnumerable<IElement> GetEnumerable() {
			using(IEnumerator<LiteElement> enumerator = GetEnumerator()) {
				while(enumerator.MoveNext()) {
					IElement node = enumerator.Current;
					yield return node;
				}
			}
		}
		#region ISerializableCollection Members
		public CollectionType CollectionType {
			get { return CollectionType.Element;
			}
		}
		#endregion
	}
}
