/*
 * Tracks the variable declarations of one scope and the elements that reference them, using two
 * maps kept in step: one from each declaration to its reference list and one from each reference
 * back to its declaration. The constructor asks the resolver provider once for each variable's
 * references and then builds the reverse map from the result. As expressions are rewritten, the
 * Add, Remove and Replace methods update both maps and the ordered variable list together, pairing
 * elements of an original and a rewritten expression by their position among the collected nodes.
 * SortByUsage reorders the variable list, and that order is what the enumerator, the indexer and
 * FindDeclarationByName see.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
	public class VariablesCache : IEnumerable<IBaseVariable>, IEquatable<VariablesCache>, ICloneable {
		private IElement _Scope;
		private List<IBaseVariable> _Variables;
		/// <summary>
		/// Forward map from each declaration to its reference list; GetReferencesCore and the
		/// mutators below hand out and change these same List objects.
		/// </summary>
		private Dictionary<IBaseVariable, List<IElement>> _ReferencesMap;
		/// <summary>
		/// Reverse map in which each reference points to exactly one declaration; when two
		/// declarations claim the same element, the first one enumerated keeps it.
		/// </summary>
		private Dictionary<IElement, IBaseVariable> _DeclarationsMap;
		/// <summary>
		/// Used only by Clone, which fills every field directly.
		/// </summary>
		VariablesCache() { }
		public VariablesCache(INormalizationResolverProvider provider, IElement scope, IEnumerable<IBaseVariable> variables) {
			_Scope = scope;
			_Variables = new List<IBaseVariable>(variables);
			_ReferencesMap = GetReferencesMap(provider, scope, variables);
			// Must run after the forward map exists, because the reverse map is derived from it.
			_DeclarationsMap = GetDeclarationsMap(_ReferencesMap);
		}
		/// <summary>
		/// If a variable appears twice in the input, only its first set of references is stored,
		/// although _Variables keeps both entries.
		/// </summary>
		Dictionary<IBaseVariable, List<IElement>> GetReferencesMap(INormalizationResolverProvider provider, IElement scope, IEnumerable<IBaseVariable> variables) {
			Dictionary<IBaseVariable, List<IElement>> result = new Dictionary<IBaseVariable, List<IElement>>();
			foreach(IBaseVariable variable in variables) {
				IEnumerable<IElement> references = provider.GetReferences(scope, variable);
				List<IElement> array = new List<IElement>(references);
				if(!result.ContainsKey(variable))
					result.Add(variable, array);
			}
			return result;
		}
		/// <summary>
		/// Declarations with no references get no reverse entries, so GetDeclaration cannot reach
		/// them through any element.
		/// </summary>
		Dictionary<IElement, IBaseVariable> GetDeclarationsMap(Dictionary<IBaseVariable, List<IElement>> referencesMap) {
			Dictionary<IElement, IBaseVariable> result = new Dictionary<IElement, IBaseVariable>();
			foreach(KeyValuePair<IBaseVariable, List<IElement>> pairItem in referencesMap) {
				IBaseVariable declaration = pairItem.Key;
				List<IElement> references = pairItem.Value;
				if(declaration == null || references == null || references.Count <= 0)
					continue;
				foreach(IElement reference in references) {
					if(!result.ContainsKey(reference))
						result.Add(reference, declaration);
				}
			}
			return result;
		}
		/// <summary>
		/// Picks the reference whose logical range starts earliest, ignoring references with empty
		/// ranges; for example, starts 40, 12 and 25 give the one at 12. A variable with no
		/// references is its own first usage.
		/// </summary>
		IElement GetFirstUsage(IBaseVariable variable) {
			List<IElement> references = GetReferencesCore(variable);
			if(references == null || references.Count <= 0)
				return variable;
			IElement firstUsage = references[0];
			foreach(IElement item in references) {
				SourceRange range = NormalizationUtils.GetLogicalRange(item);
				SourceRange firstUsageRange = NormalizationUtils.GetLogicalRange(firstUsage);
				if(!range.IsEmpty && range.Start < firstUsageRange.Start)
					firstUsage = item;
			}
			if(firstUsage != null)
				return firstUsage;
			else
				return references[0];
		}
		/// <summary>
		/// Searches the children of the variable and of each later sibling depth-first, and returns
		/// the first reference met in that walk. References outside those subtrees are not found,
		/// and then the variable itself is returned.
		/// </summary>
		public IElement GetFirstUsageByTree(IBaseVariable variable) {
			List<IElement> references = GetReferencesCore(variable);
			if(references == null || references.Count <= 0)
				return variable;
			IElement firstSibling = variable;
			Queue<IElement> usageQueue = new Queue<IElement>();
			while(firstSibling != null) {
				EnqueueReferencesInChildren(firstSibling.Children, references, usageQueue);
				firstSibling = firstSibling.NextSibling;
			}
			if(usageQueue.Count > 0)
				return usageQueue.Peek();
			else
				return variable;
		}
		/// <summary>
		/// Pre-order walk: a child is tested before its descendants, so the queue holds references
		/// in document-tree order.
		/// </summary>
		void EnqueueReferencesInChildren(IEnumerable<IElement> children, List<IElement> references, Queue<IElement> usageQueue) {
			foreach(IElement child in children) {
				if(references.Contains(child))
					usageQueue.Enqueue(child);
				EnqueueReferencesInChildren(child.Children, references, usageQueue);
			}
		}
		IEnumerator IEnumerable.GetEnumerator() {
			return GetEnumerator();
		}
		/// <summary>
		/// Returns the live stored list rather than a copy, or null for an untracked variable;
		/// callers in this class change it in place.
		/// </summary>
		List<IElement> GetReferencesCore(IBaseVariable variable) {
			List<IElement> references;
			if(_ReferencesMap.TryGetValue(variable, out references))
				return references;
			return null;
		}
		/// <summary>
		/// Both lists follow ElementCollector order, and callers pair the i-th entry of one with
		/// the i-th entry of the other.
		/// </summary>
		void CollectReferences(IExpression originalExpression, IExpression expression, out List<IElementReferenceExpression> originalExpressionsList, out List<IElementReferenceExpression> expressionsList) {
			ElementTypeFilter filter = new ElementTypeFilter(typeof(IElementReferenceExpression));
			IElementCollection originalCollection = ElementCollector.Collect(originalExpression, filter);
			originalExpressionsList = NormalizationUtils.ConvertToList<IElementReferenceExpression>(originalCollection);
			IElementCollection expressionCollection = ElementCollector.Collect(expression, filter);
			expressionsList = NormalizationUtils.ConvertToList<IElementReferenceExpression>(expressionCollection);
		}
		void CollectDeclarations(IExpression originalExpression, IExpression expression, out List<IBaseVariable> originalExpressionsList, out List<IBaseVariable> expressionsList) {
			ElementTypeFilter filter = new ElementTypeFilter(typeof(IBaseVariable));
			IElementCollection originalCollection = ElementCollector.Collect(originalExpression, filter);
			originalExpressionsList = NormalizationUtils.ConvertToList<IBaseVariable>(originalCollection);
			IElementCollection expressionCollection = ElementCollector.Collect(expression, filter);
			expressionsList = NormalizationUtils.ConvertToList<IBaseVariable>(expressionCollection);
		}
		/// <summary>
		/// Despite its parameter, this always sorts _Variables. List.Sort is not stable, so
		/// variables that compare equal may change their relative order.
		/// </summary>
		void SortByUsage(List<IBaseVariable> collectionToSort, SourceRange range) {
			Comparison<IBaseVariable> comparison = delegate(IBaseVariable x, IBaseVariable y) {
				IElement firstUsageX = GetFirstUsage(x);
				IElement firstUsageY = GetFirstUsage(y);
				if(firstUsageX == null && firstUsageY == null)
					return 0;
				bool isEmpty = range.IsEmpty;
				// With an empty range, a first usage that is a parameter element counts as
				// missing, and such entries sort after all others.
				if((firstUsageX == null || (isEmpty && (firstUsageX is IParameterElement))) && (firstUsageY == null || (isEmpty && (firstUsageY is IParameterElement))))
					return 0;
				if(firstUsageX == null || (isEmpty && (firstUsageX is IParameterElement)))
					return 1;
				if(firstUsageY == null || (isEmpty && (firstUsageY is IParameterElement)))
					return -1;
				SourceRange rangeX = NormalizationUtils.GetLogicalRange(firstUsageX);
				SourceRange rangeY = NormalizationUtils.GetLogicalRange(firstUsageY);
				bool containsX = !isEmpty && range.Contains(rangeX);
				bool containsY = !isEmpty && range.Contains(rangeY);
				// With an empty range, only start positions count. Otherwise usages inside the
				// range come first in start order; for example, with a range of 100 to 200, X
				// first used at 150 sorts before Y first used at 50, and two usages both outside
				// the range compare equal.
				if(isEmpty || (containsX && containsY)) {
					if(rangeX.Start > rangeY.Start)
						return 1;
					else if(rangeX.Start == rangeY.Start)
						return 0;
					else
						return -1;
				}
				else if(containsX)
					return -1;
				else if(containsY)
					return 1;
				else
					return 0;
			};
			_Variables.Sort(comparison);
		}
		/// <summary>
		/// Always returns a fresh list, empty for an untracked variable, so callers cannot alter
		/// the cache through it.
		/// </summary>
		public IEnumerable<IElement> GetReferences(IBaseVariable variable) {
			List<IElement> references = GetReferencesCore(variable);
			List<IElement> result = new List<IElement>();
			if(references != null)
				result.AddRange(references);
			return result;
		}
		public bool ContainsDeclaration(IBaseVariable declaration) {
			if(declaration == null)
				return false;
			// Requires both the list entry and the forward map entry, which RemoveDeclaration
			// drops together.
			return _Variables.Contains(declaration) && _ReferencesMap.ContainsKey(declaration);
		}
		public bool ContainsReference(IElement reference) {
			if(reference == null)
				return false;
			if(!_DeclarationsMap.ContainsKey(reference))
				return false;
			IBaseVariable declaration = _DeclarationsMap[reference];
			// Confirms that the forward list agrees with the reverse map, not just that the
			// reverse map has the key.
			return _ReferencesMap[declaration].Contains(reference);
		}
		public void SortByUsage() {
			SortByUsage(_Variables, SourceRange.Empty);
		}
		public void SortByUsage(SourceRange range) {
			SortByUsage(_Variables, range);
		}
		public IEnumerator<IBaseVariable> GetEnumerator() {
			return _Variables.GetEnumerator();
		}
		public IBaseVariable GetDeclaration(IElement reference) {
			IBaseVariable declaration;
			if(_DeclarationsMap.TryGetValue(reference, out declaration))
				return declaration;
			return null;
		}
		/// <summary>
		/// Uses ordinal string equality and returns the first match in the current list order, so
		/// the result can change after a sort.
		/// </summary>
		public IBaseVariable FindDeclarationByName(string name) {
			if(string.IsNullOrEmpty(name))
				return null;
			foreach(IBaseVariable variable in _Variables) {
				if(variable.Name == name)
					return variable;
			}
			return null;
		}
		/// <summary>
		/// Returns null, not an empty sequence, when the name is empty or unknown.
		/// </summary>
		public IEnumerable<IElement> FindReferencesByName(string name) {
			if(string.IsNullOrEmpty(name))
				return null;
			IBaseVariable declaration = FindDeclarationByName(name);
			if(declaration == null)
				return null;
			return GetReferences(declaration);
		}
		public void RemoveDeclaration(IBaseVariable declaration) {
			RemoveDeclaration(declaration, false);
		}
		/// <summary>
		/// Removes the declaration from the list and from both maps. With checkInitExpression and
		/// an initialized variable declaration, it also drops the references inside the initializer
		/// and then removes any declaration used there that is left with no references. For
		/// example, removing b in "int b = a;" also removes a when that was a's only reference; the
		/// cascade stops at one level.
		/// </summary>
		public void RemoveDeclaration(IBaseVariable declaration, bool checkInitExpression) {
			if(declaration == null)
				return;
			List<IElement> references;
			if(!_ReferencesMap.TryGetValue(declaration, out references))
				return;
			int index = _Variables.IndexOf(declaration);
			if(index >= 0)
				_Variables.RemoveAt(index);
			foreach(IElement reference in references) {
				if(_DeclarationsMap.ContainsKey(reference))
					_DeclarationsMap.Remove(reference);
			}
			_ReferencesMap.Remove(declaration);
			if(checkInitExpression) {
				IVariableDeclarationStatement varDeclaration = declaration as IVariableDeclarationStatement;
				if(varDeclaration == null)
					return;
				IExpression expression = varDeclaration.Expression;
				if(expression == null)
					return;
				RemoveReferences(expression);
				RemoveUsedDeclarations(expression, true);
			}
		}
		/// <summary>
		/// The reverse entry is dropped even when it belonged to a different declaration than the
		/// one passed.
		/// </summary>
		public void RemoveReference(IBaseVariable declaration, IElement reference) {
			if(declaration == null || reference == null)
				return;
			if(_DeclarationsMap.ContainsKey(reference))
				_DeclarationsMap.Remove(reference);
			List<IElement> references = GetReferencesCore(declaration);
			if(references == null || references.Count <= 0)
				return;
			references.Remove(reference);
		}
		/// <summary>
		/// Refuses a reference that is already mapped to any declaration, and a declaration that
		/// isn't tracked, which keeps every reference mapped to exactly one declaration.
		/// </summary>
		public void AddReference(IBaseVariable declaration, IElement reference) {
			if(declaration == null || reference == null)
				return;
			if(_DeclarationsMap.ContainsKey(reference) || !_ReferencesMap.ContainsKey(declaration))
				return;
			_ReferencesMap[declaration].Add(reference);
			_DeclarationsMap.Add(reference, declaration);
		}
		/// <summary>
		/// The new variable takes over the same reference List object and the old variable's slot
		/// in _Variables. It must not already be tracked, because Dictionary.Add throws on an
		/// existing key.
		/// </summary>
		public void ReplaceDeclaration(IBaseVariable oldVariable, IBaseVariable newVariable) {
			List<IElement> references;
			if(!_ReferencesMap.TryGetValue(oldVariable, out references))
				return;
			foreach(IElement reference in references) {
				// Only references still present in the reverse map are redirected; the others stay
				// only in the moved list.
				if(_DeclarationsMap.ContainsKey(reference)) {
					_DeclarationsMap.Remove(reference);
					if(newVariable != null)
						_DeclarationsMap.Add(reference, newVariable);
				}
			}
			_ReferencesMap.Remove(oldVariable);
			if(newVariable != null)
				_ReferencesMap.Add(newVariable, references);
			int index = _Variables.IndexOf(oldVariable);
			if(index >= 0) {
				_Variables.RemoveAt(index);
				_Variables.Insert(index, newVariable);
			}
		}
		/// <summary>
		/// The order matters: the replaced reference is dropped first, then the references in the
		/// rewritten expression are mapped, and only after that are declarations inside it swapped,
		/// so the newly added references move with their declaration.
		/// </summary>
		public void ReplaceReference(IBaseVariable declaration, IElement reference, IExpression originalExpression, IExpression expression) {
			if(declaration == null || reference == null || originalExpression == null || expression == null)
				return;
			RemoveReference(declaration, reference);
			AddReferences(originalExpression, expression);
			ReplaceDeclarations(originalExpression, expression);
		}
		void AddReferences(IExpression originalExpression, IExpression expression) {
			if(originalExpression == null || expression == null)
				return;
			List<IElementReferenceExpression> originalAllElements, expressionAllElements;
			CollectReferences(originalExpression, expression, out originalAllElements, out expressionAllElements);
			for(int i = 0; i < originalAllElements.Count; i++) {
				IElementReferenceExpression originalElementReference = originalAllElements[i];
				IBaseVariable originalDeclaration = GetDeclaration(originalElementReference);
				if(originalDeclaration == null)
					continue;
				// Pairing is positional: the i-th reference in the original tree maps to the i-th
				// reference in the new tree, and is skipped when the new tree has fewer.
				IElementReferenceExpression elementReference = i < expressionAllElements.Count ? expressionAllElements[i] : null;
				if(elementReference == null)
					continue;
				// GetDeclaration found this declaration through the reverse map, and both maps are
				// updated together, so the forward lookup is expected to succeed.
				List<IElement> originalReferences = _ReferencesMap[originalDeclaration];
				if(originalReferences != null && !originalReferences.Contains(elementReference))
					_ReferencesMap[originalDeclaration].Add(elementReference);
				if(!_DeclarationsMap.ContainsKey(elementReference))
					_DeclarationsMap.Add(elementReference, originalDeclaration);
			}
		}
		/// <summary>
		/// Each tracked declaration in the original takes its positional counterpart in the
		/// rewritten expression as its replacement, handing over its references, reverse entries
		/// and list slot. It is removed outright when the rewritten expression has fewer
		/// declarations.
		/// </summary>
		public void ReplaceDeclarations(IExpression originalExpression, IExpression expression) {
			if(originalExpression == null || expression == null)
				return;
			List<IBaseVariable> originalAllElements, expressionAllElements;
			CollectDeclarations(originalExpression, expression, out originalAllElements, out expressionAllElements);
			for(int i = 0; i < originalAllElements.Count; i++) {
				IBaseVariable originalElement = originalAllElements[i];
				if(!_ReferencesMap.ContainsKey(originalElement))
					continue;
				IBaseVariable element = i < expressionAllElements.Count ? expressionAllElements[i] : null;
				if(element == null) {
					RemoveDeclaration(originalElement);
					continue;
				}
				List<IElement> references = _ReferencesMap[originalElement];
				foreach(IElement reference in references) {
					if(_DeclarationsMap.ContainsKey(reference))
						_DeclarationsMap.Remove(reference);
					// The entry was removed just above, so this Add cannot meet an existing key.
					_DeclarationsMap.Add(reference, element);
				}
				// If the counterpart is already tracked, it keeps its own list and the original
				// list is dropped, although the reverse entries already point to the counterpart.
				if(!_ReferencesMap.ContainsKey(element))
					_ReferencesMap.Add(element, references);
				if(_ReferencesMap.ContainsKey(originalElement))
					_ReferencesMap.Remove(originalElement);
				int index = _Variables.IndexOf(originalElement);
				if(index >= 0) {					
					_Variables.RemoveAt(index);
					_Variables.Insert(index, element);
				}
			}
		}
		/// <summary>
		/// Each tracked reference in the original is replaced by its positional counterpart inside
		/// its declaration's list, and the reverse entry is moved to match. References with no
		/// counterpart are removed.
		/// </summary>
		public void ReplaceReferences(IExpression originalExpression, IExpression expression) {
			if(originalExpression == null || expression == null)
				return;
			List<IElementReferenceExpression> originalAllElements, expressionAllElements;
			CollectReferences(originalExpression, expression, out originalAllElements, out expressionAllElements);
			for(int i = 0; i < originalAllElements.Count; i++) {
				IElementReferenceExpression originalElementReference = originalAllElements[i];
				IBaseVariable originalDeclaration = GetDeclaration(originalElementReference);
				if(originalDeclaration == null)
					continue;
				IElementReferenceExpression elementReference = i < expressionAllElements.Count ? expressionAllElements[i] : null;
				if(elementReference == null) {
					RemoveReference(originalDeclaration, originalElementReference);
					continue;
				}
				List<IElement> originalReferences = _ReferencesMap[originalDeclaration];
				if(originalReferences != null && originalReferences.Count > 0)
					NormalizationUtils.Replace<IElement>(originalReferences, originalElementReference, elementReference);
				_DeclarationsMap.Remove(originalElementReference);
				if(!_DeclarationsMap.ContainsKey(elementReference))
					_DeclarationsMap.Add(elementReference, originalDeclaration);
			}
		}
		/// <summary>
		/// Untracked references in the expression are skipped, so calling this twice has the same
		/// effect as calling it once.
		/// </summary>
		public void RemoveReferences(IExpression originalExpression) {
			if(originalExpression == null)
				return;
			ElementTypeFilter filter = new ElementTypeFilter(typeof(IElementReferenceExpression));
			IElementCollection originalCollection = ElementCollector.Collect(originalExpression, filter);
			List<IElementReferenceExpression> originalAllElements = NormalizationUtils.ConvertToList<IElementReferenceExpression>(originalCollection);
			for(int i = 0; i < originalAllElements.Count; i++) {
				IElementReferenceExpression originalElementReference = originalAllElements[i];
				IBaseVariable originalDeclaration = GetDeclaration(originalElementReference);
				if(originalDeclaration == null)
					continue;
				RemoveReference(originalDeclaration, originalElementReference);
			}
		}
		public void RemoveUsedDeclarations(IExpression expression) {
			RemoveUsedDeclarations(expression, false);
		}
		/// <summary>
		/// Removes every declaration referenced inside the expression. With checkReferences, only
		/// declarations left with no references are removed, which is how RemoveDeclaration cleans
		/// up after an initializer.
		/// </summary>
		public void RemoveUsedDeclarations(IExpression expression, bool checkReferences) {
			if(expression == null)
				return;
			ElementTypeFilter filter = new ElementTypeFilter(typeof(IElementReferenceExpression));
			IElementCollection collection = ElementCollector.Collect(expression, filter);
			List<IElementReferenceExpression> allElements = NormalizationUtils.ConvertToList<IElementReferenceExpression>(collection);
			for(int i = 0; i < allElements.Count; i++) {
				IElementReferenceExpression elementReference = allElements[i];
				IBaseVariable declaration = GetDeclaration(elementReference);
				if(declaration == null)
					continue;
				if(checkReferences) {
					List<IElement> references = GetReferencesCore(declaration);
					if(references != null && references.Count > 0)
						continue;
				}
				RemoveDeclaration(declaration);
			}
		}
		public IElement Scope {
			get { return _Scope; }
		}
		public int Count {
			get { return _Variables.Count; }
		}
		public IBaseVariable this[int index] {
			get { return _Variables[index]; }
		}
		/// <summary>
		/// Compares contents without regard to order and checks the scope by reference. Matching is
		/// by Contains after equal counts, so lists like [a, a, b] and [a, b, b] are treated as
		/// equal.
		/// </summary>
		public bool Equals(VariablesCache other) {
			if(_Scope != other._Scope)
				return false;
			if(_Variables.Count != other._Variables.Count)
				return false;
			foreach(IBaseVariable declaration in _Variables) {
				if(!other._Variables.Contains(declaration))
					return false;
			}
			foreach(IBaseVariable declaration in other._Variables) {
				if(!_Variables.Contains(declaration))
					return false;
			}
			if(_DeclarationsMap.Count != other._DeclarationsMap.Count)
				return false;
			foreach(KeyValuePair<IElement, IBaseVariable> pairItem in _DeclarationsMap) {
				if(!other._DeclarationsMap.ContainsKey(pairItem.Key))
					return false;
				if(pairItem.Value != other._DeclarationsMap[pairItem.Key])
					return false;
			}
			if(_ReferencesMap.Count != other._ReferencesMap.Count)
				return false;
			foreach(KeyValuePair<IBaseVariable, List<IElement>> pairItem in _ReferencesMap) {
				if(!other._ReferencesMap.ContainsKey(pairItem.Key))
					return false;
				List<IElement> references = pairItem.Value;
				List<IElement> otherReferences = other._ReferencesMap[pairItem.Key];
				if(references.Count != otherReferences.Count)
					return false;
				foreach(IElement reference in references) {
					if(!otherReferences.Contains(reference))
						return false;
				}
				foreach(IElement reference in otherReferences) {
					if(!references.Contains(reference))
						return false;
				}
			}
			return true;
		}
		/// <summary>
		/// The list and both dictionaries are new, but each value in the forward map is the same
		/// List object as in this cache, so AddReference or RemoveReference on either cache changes
		/// that list for both.
		/// </summary>
		public object Clone() {
			return new VariablesCache() {
				_Scope = _Scope,
				_Variables = new List<IBaseVariable>(_Variables),
				_ReferencesMap = new Dictionary<IBaseVariable, List<IElement>>(_ReferencesMap),
				_DeclarationsMap = new Dictionary<IElement, IBaseVariable>(_DeclarationsMap)
			};
		}
	}
}
