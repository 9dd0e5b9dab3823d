namespace DevExpress.SolriNex.StructuralParser {

	public enum SourceTreeEnumerationMode {
		SinglePass,  // element is called for rule execution exactly once. Only current element is considered
		SingleRecursivePostOrderPass, // leaf nodes are enumerated first and the root is enumerated last. The element is enumerated only once. All children of the element are enumerated before an element is itself enumerated. 
		MultiRecursivePass // For every node of the tree NormalizationRule.Execute(parentElement, localElement) is called. The ParentElement is the the one that currently contains this local element as its child.
	}

	/// <summary>
	/// A rule is asked Supports first. Execute returns a LanguageElement, so a rule can hand back a
	/// node other than the one it was given. EnumerationMode picks how the tree walk presents nodes
	/// to the rule.
	/// </summary>
	public interface ISourceTreeModificationRule {
		bool Supports(LanguageElement element);
		LanguageElement Execute(LanguageElement element);
		SourceTreeEnumerationMode EnumerationMode { get; }
	}
}
