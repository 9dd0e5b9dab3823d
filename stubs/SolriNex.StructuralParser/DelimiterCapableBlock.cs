// Stand-in for the element tree's block that its delimiters (braces, End lines) bound: the base of the member and accessor declarations.
using System;

namespace DevExpress.SolriNex.StructuralParser {
	[Serializable]
	public class DelimiterCapableBlock : CodeElement {
		public DelimiterCapableBlock() { }
		public DelimiterCapableBlock(LanguageElementType elementType, string name) : base(elementType, name) { }
	}
}
