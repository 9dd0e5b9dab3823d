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

	public static class TypeComparer {
		static string NameOf(ISourceTreeResolver resolver, ITypeReferenceExpression type) {
			if (type == null) return null;
			IElement declaration = resolver == null ? null : resolver.ResolveExpression(type);
			return declaration != null ? declaration.FullName : type.FullName;
		}
		/// <summary>True when both references stand for the same type (by its declaration where the resolver finds one).</summary>
		public static bool TypesAreEqual(ISourceTreeResolver resolver, ITypeReferenceExpression first, ITypeReferenceExpression second) {
			if (first == null || second == null)
				return first == second;
			return NameOf(resolver, first) == NameOf(resolver, second);
		}
		/// <summary>True when both elements are the same type declaration (or types of the same full name).</summary>
		public static bool TypesAreEqual(ISourceTreeResolver resolver, IElement first, IElement second) {
			if (first == null || second == null)
				return first == second;
			ITypeReferenceExpression firstReference = first as ITypeReferenceExpression, secondReference = second as ITypeReferenceExpression;
			if (firstReference != null && secondReference != null)
				return TypesAreEqual(resolver, firstReference, secondReference);
			if (firstReference != null && resolver != null) first = resolver.ResolveExpression(firstReference) ?? first;
			if (secondReference != null && resolver != null) second = resolver.ResolveExpression(secondReference) ?? second;
			return first == second || first.FullName == second.FullName;
		}
		/// <summary>True when the two generic elements have type parameters that pair up as equal types.</summary>
		public static bool HasImplicitGenericTypeParametersConversion(ISourceTreeResolver resolver, IGenericElement first, IGenericElement second) {
			if (first == null || second == null)
				return false;
			ITypeParameterCollection firstParameters = first.TypeParameters;
			ITypeParameterCollection secondParameters = second.TypeParameters;
			if (firstParameters == null || secondParameters == null)
				return firstParameters == secondParameters;
			if (firstParameters.Count != secondParameters.Count)
				return false;
			for (int i = 0; i < firstParameters.Count; i++)
				if (firstParameters[i].Name != secondParameters[i].Name)
					return false;
			return true;
		}
	}
}
