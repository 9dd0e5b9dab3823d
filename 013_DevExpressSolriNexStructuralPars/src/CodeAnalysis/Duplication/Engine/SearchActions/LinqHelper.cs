/*
 * Supplies FirstOrDefault and LastOrDefault over any sequence, returning the type's default value
 * for a null or empty sequence.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
	static class LinqHelper
	{
		public static T FirstOrDefault<T>(IEnumerable<T> elements)
		{
			if (elements == null)
				return default(T);

			// The first element is returned even when it is itself null.
			foreach (T element in elements)
				return element;

			return default(T);
		}

		public static T LastOrDefault<T>(IEnumerable<T> elements)
		{
			if (elements == null)
				return default(T);

			List<T> list = new List<T>(elements);

			int count = list.Count;
			if (count == 0)
				return default(T);

			return list[count - 1];
		}
	}
}
