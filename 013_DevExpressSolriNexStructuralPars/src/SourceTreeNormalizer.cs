// Missing own part: the normalizer that rewrites a copy of a tree by its normalization rules before duplicates are compared.
using System;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.SolriNex.StructuralParser {
	public class SourceTreeNormalizer {
		readonly List<INormalizationRule> _Rules = new List<INormalizationRule>();
		INormalizationResolverProvider _ResolverProvider = new CachingNormalizationResolverProvider();
		NormalizationContext _Context = new NormalizationContext();

		public SourceTreeNormalizer() { }
		public SourceTreeNormalizer(NormalizationRulesProvider rulesProvider) {
			if (rulesProvider != null)
				SetRules(rulesProvider.Get());
		}

		public void SetRules(IEnumerable<INormalizationRule> rules) {
			_Rules.Clear();
			if (rules == null)
				return;
			foreach (INormalizationRule rule in rules) {
				rule.Normalizer = this;
				_Rules.Add(rule);
			}
		}
		public IEnumerable<INormalizationRule> Rules { get { return _Rules; } }
		public void SetNormalizationResolverProvider(INormalizationResolverProvider provider) {
			_ResolverProvider = provider;
		}
		public INormalizationResolverProvider ResolverProvider { get { return _ResolverProvider; } }
		public NormalizationContext Context { get { return _Context; } }
		public void SetNewContext() { _Context = new NormalizationContext(); }

		public ISourceTreeResolver RequestResolver() {
			return _ResolverProvider == null ? null : _ResolverProvider.RequestResolver();
		}
		public VariablesCache RequestVariablesCache(IElement element) {
			return _ResolverProvider == null ? null : _ResolverProvider.RequestVariablesCache(element);
		}
		/// <summary>The declaration the expression refers to.</summary>
		public IElement GetFirstDeclaration(IExpression expression) {
			return _ResolverProvider == null ? null : _ResolverProvider.GetFirstDeclaration(expression);
		}
		/// <summary>The references to the variable in the scope.</summary>
		public IEnumerable<IElement> GetReferences(IElement scope, IBaseVariable variable) {
			return _ResolverProvider == null ? null : _ResolverProvider.GetReferences(scope, variable);
		}
		public IElement GetFirstReference(IElement scope, IBaseVariable variable) {
			return _ResolverProvider == null ? null : _ResolverProvider.GetFirstReference(scope, variable);
		}
		/// <summary>A copy of element that keeps element's parent, so the copy still resolves in its place.</summary>
		public virtual IElement CloneElement(IElement element) {
			LanguageElement source = element == null ? null : element.ToLanguageElement();
			if (source == null)
				return null;
			LanguageElement clone = (LanguageElement)source.Clone(new ElementCloneOptions());
			clone.SetParent(source.Parent);
			return clone;
		}

		/// <summary>The copy of the tree that the rules rewrite.</summary>
		protected virtual IElement CloneElementBeforeTranslate(IElement element) { return CloneElement(element); }

		/// <summary>
		/// Normalizes a copy of element: the original's variables are registered in the context first, then each rule
		/// runs over the copy in its enumeration mode, in order.
		/// </summary>
		public IElement Translate(IElement element) {
			if (element == null)
				return null;
			_Context.RegisterOriginalScope(element, _ResolverProvider);
			IElement result = CloneElementBeforeTranslate(element);
			foreach (INormalizationRule rule in _Rules)
				result = Apply(rule, result) ?? result;
			return result;
		}

		IElement Apply(INormalizationRule rule, IElement element) {
			switch (rule.EnumerationMode) {
				case SourceTreeEnumerationMode.SinglePass:
					return rule.Supports(element) ? rule.Execute(element) : element;
				case SourceTreeEnumerationMode.SingleRecursivePostOrderPass:
					return ApplyPostOrder(rule, element);
				case SourceTreeEnumerationMode.MultiRecursivePass:
					// runs while the rule still finds a node to change
					while (ApplyFirst(rule, ref element)) { }
					return element;
			}
			return element;
		}
		IElement ApplyPostOrder(INormalizationRule rule, IElement element) {
			LanguageElement languageElement = element as LanguageElement;
			if (languageElement != null) {
				foreach (LanguageElement child in languageElement.DetailNodes.ToArray())
					ApplyPostOrder(rule, child);
				foreach (LanguageElement child in languageElement.Nodes.ToArray())
					ApplyPostOrder(rule, child);
			}
			if (!rule.Supports(element))
				return element;
			IElement result = rule.Execute(element);
			if (result != null && result != element)
				LanguageElement.ReplaceChildElement(languageElement, result as LanguageElement);
			return result ?? element;
		}
		/// <summary>Executes the rule on the first node (top-down) it supports; false when there is none.</summary>
		bool ApplyFirst(INormalizationRule rule, ref IElement element) {
			if (element == null)
				return false;
			if (rule.Supports(element)) {
				IElement result = rule.Execute(element);
				// a rule that hands back the same node has nothing more to change there
				if (result == null || result == element)
					return false;
				LanguageElement.ReplaceChildElement(element as LanguageElement, result as LanguageElement);
				element = result;
				return true;
			}
			LanguageElement languageElement = element as LanguageElement;
			if (languageElement == null)
				return false;
			foreach (LanguageElement child in languageElement.DetailNodes.ToArray()) {
				IElement current = child;
				if (ApplyFirst(rule, ref current))
					return true;
			}
			foreach (LanguageElement child in languageElement.Nodes.ToArray()) {
				IElement current = child;
				if (ApplyFirst(rule, ref current))
					return true;
			}
			return false;
		}
	}
}
