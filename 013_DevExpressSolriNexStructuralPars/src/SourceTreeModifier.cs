/*
 * Translates a language element by applying an ordered set of modification rules to a clone,
 * leaving the input tree untouched. Each rule has an enumeration mode. It can change only the
 * root, replace supported nodes bottom-up in one pass, or keep finding and replacing the first
 * supported node until none remain. Support elements are stripped from the clone before rules run,
 * and rule exceptions are logged rather than thrown.
 */
using System;

namespace DevExpress.SolriNex.StructuralParser {
	public class SourceTreeModifier {

		protected SourceTreeModificationRuleCollection _Rules;

		private void ReplaceNodeIfNeeded(LanguageElement oldElement, LanguageElement newElement) {
			LanguageElement.ReplaceChildElement(oldElement, newElement);
		}

		/// <summary>
		/// The list is copied because a replacement changes the live list while it is being walked.
		/// The walk stops at the first node where the rule fires and reports true.
		/// </summary>
		private bool ApplyRule(ISourceTreeModificationRule rule, NodeList nodes) {

			if (nodes == null || nodes.Count == 0) {
				return false;
			}

			int count = nodes.Count;
			NodeList nodeListCopy = new NodeList();

			for (int i = 0; i < count; i++) {
				nodeListCopy.Add(nodes[i]);
			}

			for (int i = 0; i < count; i++) {

				LanguageElement ele = nodeListCopy[i] as LanguageElement;

				if (ele != null) {

					LanguageElement findingElement = ele;
					bool findingSuccessful = ApplyRule(rule, ref findingElement);

					if (findingSuccessful) {
						ReplaceNodeIfNeeded(ele, findingElement);
						return true;
					}
				}
			}

			return false;
		}

		/// <summary>
		/// Search is pre-order: the node itself, then its detail nodes, then its nodes. A root
		/// match is returned through ref; the NodeList overload writes replacements of child nodes
		/// into the tree.
		/// </summary>
		private bool ApplyRule(ISourceTreeModificationRule rule, ref LanguageElement element) {

			if (element == null) {
				return false;
			}

			if (rule.Supports(element)) {
				element = rule.Execute(element);
				return true;
			}

			return ApplyRule(rule, element.DetailNodes) ||
				   ApplyRule(rule, element.Nodes);
		}

		private LanguageElement ApplyRuleInSinglePass(ISourceTreeModificationRule rule, LanguageElement element) {

			if (!rule.Supports(element)) {
				return element;
			}

			return rule.Execute(element);
		}

		/// <summary>
		/// Children, detail nodes first, are handled before their parent, and each supported node
		/// is replaced in its parent by the rule's result.
		/// </summary>
		private LanguageElement ApplyRuleRecursivelyInSinglePass(ISourceTreeModificationRule rule, LanguageElement element) {

			if (element == null) {
				return null;
			}

			ApplyRuleRecursivelyInSinglePass(rule, element.DetailNodes);
			ApplyRuleRecursivelyInSinglePass(rule, element.Nodes);

			if (rule.Supports(element)) {

				LanguageElement newElement = rule.Execute(element);
				ReplaceNodeIfNeeded(element, newElement);

				return newElement;
			}

			return element;
		}

		private void ApplyRuleRecursivelyInSinglePass(ISourceTreeModificationRule rule, NodeList nodes) {

			if (nodes == null || nodes.Count == 0) {
				return;
			}

			int count = nodes.Count;
			NodeList nodesCopy = new NodeList();

			for (int i = 0; i < count; i++) {
				nodesCopy.Add(nodes[i]);
			}

			for (int i = 0; i < count; i++) {

				LanguageElement ele = nodesCopy[i] as LanguageElement;

				if (ele != null) {
					ApplyRuleRecursivelyInSinglePass(rule, ele);
				}
			}
		}

		/// <summary>
		/// Each round restarts from the root and changes one node, so the loop ends only once no
		/// node in the tree is supported by the rule.
		/// </summary>
		private LanguageElement ApplyRuleRecursivelyInMultiPass(ISourceTreeModificationRule rule, LanguageElement element) {

			while (ApplyRule(rule, ref element)) {
			}

			return element;
		}

		/// <summary>
		/// A null rule or element, or an unknown mode, returns the element unchanged.
		/// </summary>
		protected virtual LanguageElement ApplyRuleWithMode(ISourceTreeModificationRule rule, LanguageElement element) {

			if (rule == null || element == null) {
				return element;
			}

			switch (rule.EnumerationMode) {
				case SourceTreeEnumerationMode.SinglePass: {
						return ApplyRuleInSinglePass(rule, element);
					}
				case SourceTreeEnumerationMode.SingleRecursivePostOrderPass: {
						return ApplyRuleRecursivelyInSinglePass(rule, element);
					}
				case SourceTreeEnumerationMode.MultiRecursivePass: {
						return ApplyRuleRecursivelyInMultiPass(rule, element);
					}
				default: {
						return element;
					}
			}
		}

		/// <summary>
		/// Rules run in collection order, each on the result of the previous one.
		/// </summary>
		private LanguageElement ApplyRulesWithMode(SourceTreeModificationRuleCollection rules, LanguageElement node) {

			if (rules == null || node == null) {
				return node;
			}

			int count = rules.Count;

			for (int i = 0; i < count; i++) {
				node = ApplyRuleWithMode(rules[i], node);
			}

			return node;
		}

		protected LanguageElement ApplyRulesWithMode(LanguageElement node) {
			return ApplyRulesWithMode(_Rules, node);
		}

		/// <summary>
		/// Support elements are collected first and removed afterwards, so the tree is not changed
		/// while ElementEnumerable walks it; each is removed from the detail or node list it
		/// belongs to.
		/// </summary>
		private void CleanUpFromSupportElements(LanguageElement element) {

			if (element == null) {
				return;
			}

			LanguageElementCollection supportElements = new LanguageElementCollection();

			foreach (SupportElement supportElement in new ElementEnumerable(element, typeof(SupportElement), true)) {
				supportElements.Add(supportElement);
			}

			int count = supportElements.Count;

			for (int i = 0; i < count; i++) {
				LanguageElement ele = supportElements[i];

				if (ele != null && ele.Parent != null) {
					if (ele.IsDetailNode) {
						ele.Parent.RemoveDetailNode(ele);
					} else {
						ele.Parent.RemoveNode(ele);
					}
				}
			}
		}

		/// <summary>
		/// The clone is given the original's parent reference; a null clone is returned as is.
		/// </summary>
		protected virtual LanguageElement CloneElementBeforeTranslate(LanguageElement element) {

			LanguageElement result = element.Clone() as LanguageElement;

			if (result != null && element.Parent != null) {
				result.SetParent(element.Parent);
			}

			return result;
		}

		public SourceTreeModifier() {
		}

		public virtual void SetRules(SourceTreeModificationRuleCollection rules) {
			_Rules = rules;
		}

		/// <summary>
		/// If a rule throws, the exception is logged and the clone is returned as it stood before
		/// the rules call, without that call's result.
		/// </summary>
		public virtual LanguageElement Translate(LanguageElement element) {

			if (element == null) {
				return element;
			}

			LanguageElement clone = CloneElementBeforeTranslate(element);

			CleanUpFromSupportElements(clone);

			try {
				clone = ApplyRulesWithMode(_Rules, clone);
			}
			catch (Exception exception) {
				DevExpress.SolriNex.StructuralParser.Diagnostics.Log.SendException(exception);
			}

			return clone;
		}

		public LanguageElementCollection Translate(LanguageElementCollection elements) {

			LanguageElementCollection results = new LanguageElementCollection();

			if (elements == null) {
				return results;
			}

			foreach (LanguageElement ele in elements) {

				LanguageElement res = Translate(ele);

				if (res != null) {
					results.Add(res);
				}
			}

			return results;
		}

		/// <summary>
		/// Applies one rule to a clone without stripping support elements and without catching
		/// exceptions.
		/// </summary>
		public virtual LanguageElement Translate(LanguageElement element, ISourceTreeModificationRule rule) {

			if (element == null || rule == null) {
				return element;
			}

			LanguageElement clone = CloneElementBeforeTranslate(element);
			return ApplyRuleWithMode(rule, clone);
		}

		public int RuleCount {
			get {
				if (_Rules == null) {
					return 0;
				}

				return _Rules.Count;
			}
		}
	}
}
