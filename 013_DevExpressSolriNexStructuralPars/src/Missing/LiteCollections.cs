// Compact-element collections of this part that its files name and nobody declares.
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public class LiteProjectElementCollection : List<IProjectElement>, IProjectElementCollection {
		public void AddRange(ICollection projects) {
			foreach (object project in projects)
				Add((IProjectElement)project);
		}
	}
	public static class EmptyLiteElements {
		public static readonly IProjectElementCollection EmptyIProjectElementCollection = new LiteProjectElementCollection();
		public static readonly IElementCollection EmptyIElementCollection = new IElementCollection();
		public static readonly ITextRangeCollection EmptyTextRangeCollection = new TextRangeCollection();
	}
}
namespace DevExpress.SolriNex.StructuralParser {
	public class LiteExpressionCollection : List<IExpression>, IExpressionCollection {
		public LiteExpressionCollection() { }
		public LiteExpressionCollection(IEnumerable<IExpression> expressions) : base(expressions) { }
		public int IndexOf(IElement element) { return base.IndexOf(element as IExpression); }
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	public class LiteTypeReferenceExpressionCollection : List<ITypeReferenceExpression>, ITypeReferenceExpressionCollection {
		public LiteTypeReferenceExpressionCollection() { }
		public LiteTypeReferenceExpressionCollection(IEnumerable<ITypeReferenceExpression> types) : base(types) { }
	}
}
