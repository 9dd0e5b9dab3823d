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
		public bool IsBefore(IElement first, IElement second) {
			int firstIndex = IndexOf(first), secondIndex = IndexOf(second);
			return firstIndex >= 0 && secondIndex >= 0 && firstIndex < secondIndex;
		}
		public static IElement GetParentMember(IElement element) {
			return element == null ? null : element.ParentMethodOrPropertyOrEvent;
		}
	}


}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>Arguments and type arguments measured against declarations.</summary>
	public static class ArgumentsHelper {
		/// <summary>Whether the reference names one of the generic element's type parameters.</summary>
		public static bool IsTypeParameter(ITypeReferenceExpression type, IGenericElement generic) {
			if (type == null || generic == null || generic.TypeParameters == null)
				return false;
			foreach (ITypeParameter parameter in generic.TypeParameters)
				if (parameter != null && parameter.Name == type.Name)
					return true;
			return false;
		}
		/// <summary>Whether the reference, its element type or one of its type arguments is a type parameter of the generic element.</summary>
		public static bool UsesTypeParameters(ITypeReferenceExpression type, IGenericElement generic) {
			if (type == null)
				return false;
			if (IsTypeParameter(type, generic))
				return true;
			if (type.BaseType != null && type.BaseType != type && UsesTypeParameters(type.BaseType, generic))
				return true;
			if (type.TypeArguments != null)
				foreach (ITypeReferenceExpression argument in type.TypeArguments)
					if (UsesTypeParameters(argument, generic))
						return true;
			return false;
		}
	}
}
