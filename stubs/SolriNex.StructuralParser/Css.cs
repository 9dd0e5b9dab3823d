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

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>One simple selector (an element name, #id or .class); the others of its compound follow as its child selector.</summary>
	[Serializable]
	public class CssSelector : LanguageElement, ICssSelector {
		public CssSelector() { }
		public CssSelector(CssSelectorType selectorType, string name) : base(LanguageElementType.CssRuleset, name) {
			SelectorType = selectorType;
		}
		public CssSelectorType SelectorType { get; set; }
		/// <summary>The next simple selector of the same compound (a detail node).</summary>
		public CssSelector ChildSelector { get { return DetailNodeCount > 0 ? DetailNodes[0] as CssSelector : null; } }
		ICssSelector ICssSelector.ChildSelector { get { return ChildSelector; } }
		/// <summary>The selector text it was read from (for a top selector).</summary>
		public string SelectorText { get; set; }
		protected override void CloneDataFrom(BaseElement source, ElementCloneOptions options) {
			base.CloneDataFrom(source, options);
			CssSelector selector = source as CssSelector;
			if (selector != null) {
				SelectorType = selector.SelectorType;
				SelectorText = selector.SelectorText;
			}
		}
	}

	/// <summary>A style rule: its selectors (detail nodes) and its declarations (the text).</summary>
	[Serializable]
	public class CssStyleRule : LanguageElement, ICssStyleRule {
		public CssStyleRule() : base(LanguageElementType.CssRuleset, string.Empty) { }
		public ICssSelectorCollection Selectors { get { return new ElementCollection<ICssSelector>(DetailNodes); } }
	}

	/// <summary>Reads a style sheet with ExCSS and puts its rules (also those inside @media) into the file's tree.</summary>
	public class CssTreeBuilder {
		static readonly System.Text.RegularExpressions.Regex _SimpleSelector = new System.Text.RegularExpressions.Regex(@"([#.]?)(-?[_a-zA-Z][_a-zA-Z0-9-]*|\*)");
		readonly SourceFile _File;
		readonly string _Code;
		public CssTreeBuilder(SourceFile file, string code) {
			_File = file;
			_Code = code ?? string.Empty;
		}
		public void Build() {
			ExCSS.Stylesheet sheet = new ExCSS.StylesheetParser().Parse(_Code);
			AddRules(sheet.Children);
		}
		void AddRules(IEnumerable<ExCSS.IStylesheetNode> nodes) {
			foreach (ExCSS.IStylesheetNode node in nodes) {
				ExCSS.IStyleRule rule = node as ExCSS.IStyleRule;
				if (rule != null)
					_File.AddNode(BuildRule(rule));
				else if (node is ExCSS.IConditionRule || node is ExCSS.IMediaRule)
					AddRules(node.Children);
			}
		}
		CssStyleRule BuildRule(ExCSS.IStyleRule rule) {
			CssStyleRule result = new CssStyleRule();
			result.Text = rule.Style == null ? string.Empty : rule.Style.CssText;
			SourceRange range = SourceRange.Empty;
			ExCSS.StylesheetText text = rule.StylesheetText;
			if (text != null)
				range = new SourceRange(text.Range.Start.Line, text.Range.Start.Column, text.Range.End.Line, text.Range.End.Column);
			result.SetRange(range);
			foreach (string selectorText in (rule.SelectorText ?? string.Empty).Split(',')) {
				CssSelector selector = BuildSelector(selectorText.Trim());
				if (selector == null)
					continue;
				selector.SetRange(range);
				result.AddDetailNode(selector);
			}
			result.Name = rule.SelectorText;
			return result;
		}
		/// <summary>
		/// The compound that matches the element (the last one of "ul li.item:hover") as a chain: its classes, then its id,
		/// then its element name.
		/// </summary>
		static CssSelector BuildSelector(string selectorText) {
			if (selectorText.Length == 0)
				return null;
			string[] compounds = System.Text.RegularExpressions.Regex.Split(selectorText, @"\s*[\s>+~]\s*");
			string compound = compounds[compounds.Length - 1];
			int pseudo = compound.IndexOfAny(new[] { ':', '[' });
			if (pseudo >= 0)
				compound = compound.Substring(0, pseudo);
			List<CssSelector> parts = new List<CssSelector>();
			CssSelector element = null, hash = null;
			foreach (System.Text.RegularExpressions.Match match in _SimpleSelector.Matches(compound)) {
				switch (match.Groups[1].Value) {
					case ".": parts.Add(new CssSelector(CssSelectorType.ClassName, match.Groups[2].Value)); break;
					case "#": hash = new CssSelector(CssSelectorType.Hash, match.Groups[2].Value); break;
					default: element = new CssSelector(match.Groups[2].Value == "*" ? CssSelectorType.Universal : CssSelectorType.Element, match.Groups[2].Value); break;
				}
			}
			if (hash != null) parts.Add(hash);
			if (element != null) parts.Add(element);
			if (parts.Count == 0)
				return null;
			for (int i = parts.Count - 1; i > 0; i--)
				parts[i - 1].AddDetailNode(parts[i]);
			parts[0].SelectorText = selectorText;
			return parts[0];
		}
	}
}
