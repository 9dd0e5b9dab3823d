// Stand-in for the add-in's CSS elements: style rules and their selectors.
using System;
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser {
	public interface ICssSelector : IElement {
		CssSelectorType SelectorType { get; }
		ICssSelector ChildSelector { get; }
	}
	public interface ICssSelectorCollection : IEnumerable {
		int Count { get; }
		ICssSelector this[int index] { get; }
	}
	public interface ICssStyleRule : IElement {
		ICssSelectorCollection Selectors { get; }
	}
}
