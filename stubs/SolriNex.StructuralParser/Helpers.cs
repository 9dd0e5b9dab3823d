// Stand-in for the add-in's tree helpers: sibling lookup inside a member and type comparison.
using System;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Knows the order of the statements inside one member, so it can tell which come before an element.</summary>
	public class SiblingHelper {
		readonly IElement _Member;
		readonly List<IElement> _Order = new List<IElement>();
		public SiblingHelper(IElement member) {
			_Member = member;
			Collect(member);
		}
		void Collect(IElement element) {
			if (element == null) return;
			_Order.Add(element);
			foreach (IElement child in element.AllChildren)
				Collect(child);
		}
		public IElement Member { get { return _Member; } }
		/// <summary>The position of element in the member's walk order, or -1.</summary>
		public int IndexOf(IElement element) { return _Order.IndexOf(element); }
		public static IElement GetParentMember(IElement element) {
			return element == null ? null : element.ParentMethodOrPropertyOrEvent;
		}
	}


}
