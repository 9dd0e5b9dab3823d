/*
 * Holds state shared by normalization rules across one run. It keeps a two-way mapping between
 * original and normalized variable elements, a list of expressions produced by inlining locals,
 * and optionally a VariablesCache built from the original scope. Rules that replace elements call
 * ReplaceInlinedExpression and ReplaceNormalization so these records follow the new nodes.
 * RegisterOriginalScope must be called before GetOriginalVariables and GetOriginalReferences can
 * answer from the original cache; without it they fall back to the mapping's keys and to an empty
 * list.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization {
    public class NormalizationContext {
        NormalizationElementMapping _VariableMapping;
        /// <summary>
        /// Expressions produced by inlining, kept current as later rules replace them.
        /// </summary>
        List<IElement> _InlinedVariablesExpressions;
        /// <summary>
        /// Null until RegisterOriginalScope succeeds.
        /// </summary>
        VariablesCache _OriginalVariablesCache;
        
        public NormalizationContext() {
            _VariableMapping = new NormalizationElementMapping();
            _InlinedVariablesExpressions = new List<IElement>();
        }
        public void RegisterOriginalScope(IElement originalScope, INormalizationResolverProvider resolverProvider) {
            // A null scope or provider leaves any previously built cache in place.
            if (originalScope == null || resolverProvider == null)
                return;
            _OriginalVariablesCache = resolverProvider.BuildVariablesCache(originalScope);
        }
        internal IEnumerable<IBaseVariable> GetOriginalVariables() {
			return GetOriginalVariables(null);
		}
		/// <summary>
		/// A variable found as a key in paramToDeclarationMap is replaced by its mapped value when
		/// that value is an IBaseVariable, and dropped otherwise. Other variables are returned
		/// unchanged.
		/// </summary>
		internal IEnumerable<IBaseVariable> GetOriginalVariables(IDictionary<IElement, IElement> paramToDeclarationMap) {
            if (_OriginalVariablesCache == null)
                return _VariableMapping.GetOriginalVariables();
            List<IBaseVariable> result = new List<IBaseVariable>();
            foreach (IBaseVariable variable in _OriginalVariablesCache) {
				if(paramToDeclarationMap != null && paramToDeclarationMap.ContainsKey(variable)) {
					IBaseVariable declaration = paramToDeclarationMap[variable] as IBaseVariable;
					if(declaration != null)
						result.Add(declaration);
				} else
					result.Add(variable);
			}
            return result;
        }
        public IEnumerable<IElement> GetOriginalReferences(IBaseVariable variable) {
            // Unknown variables, or a missing original cache, give an empty list rather than null.
            if (_OriginalVariablesCache == null || !_OriginalVariablesCache.ContainsDeclaration(variable)) {
                return new List<IElement>();
            }
            return _OriginalVariablesCache.GetReferences(variable);
        }
        public void RegisterVariable(IElement original, IElement normalization) {
            _VariableMapping.RegisterElement(original, normalization);
        }
        public bool IsInlinedVariableExpression(IElement expression) {
            // Searches the list linearly.
            return _InlinedVariablesExpressions.Contains(expression);
        }
        public void RegisterInlinedVariableExpression(IElement inlinedVariableExpression) {
            _InlinedVariablesExpressions.Add(inlinedVariableExpression);
        }
        
        /// <summary>
        /// Both trees are collected with the same filter, so a clone with the same shape yields its
        /// expressions in matching order.
        /// </summary>
        private void CollectExpressions(IExpression originalExpression, IExpression expression, out List<IExpression> originalExpressionsList, out List<IExpression> expressionsList) {
            ElementTypeFilter expressionTypeFilter = new ElementTypeFilter(typeof(IExpression));
            IElementCollection originalExpressions = ElementCollector.Collect(originalExpression, expressionTypeFilter);
            originalExpressionsList = NormalizationUtils.ConvertToList<IExpression>(originalExpressions);
            IElementCollection expressions = ElementCollector.Collect(expression, expressionTypeFilter);
            expressionsList = NormalizationUtils.ConvertToList<IExpression>(expressions);
        }
        /// <summary>
        /// Relies on newElement having the same structure as originalElement. The expression at
        /// index i in the original is taken to correspond to the one at index i in the new tree.
        /// Each tracked original expression is swapped for its counterpart.
        /// </summary>
        public void ReplaceInlinedExpression(IElement originalElement, IElement newElement) {
            IExpression originalExpression = originalElement as IExpression;
            IExpression expression = newElement as IExpression;
            if (originalExpression == null || expression == null)
                return;
            List<IExpression> originalExpressionsList, expressionsList;
            CollectExpressions(originalExpression, expression, out originalExpressionsList, out expressionsList);
            for (int i = 0; i < originalExpressionsList.Count; i++) {
                IExpression currentOriginalExpr = originalExpressionsList[i];
                if (_InlinedVariablesExpressions.Contains(currentOriginalExpr)) {
                    // If the new tree has fewer expressions, tracked entries past its end stay
                    // pointing at the originals.
                    IExpression currentExpr = i < expressionsList.Count ? expressionsList[i] : null;
                    if (currentExpr != null) {
                        _InlinedVariablesExpressions.Remove(currentOriginalExpr);
                        _InlinedVariablesExpressions.Add(currentExpr);
                    }
                }
            }
        }
        public NormalizationElementMapping GetVariableMapping() {
            return _VariableMapping;
        }
        internal IEnumerable<IElement> InlinedVariablesExpressions { get { return _InlinedVariablesExpressions; } }
    }
    /// <summary>
    /// Two dictionaries kept as exact inverses between original and normalized elements, plus a
    /// name map created on first use.
    /// </summary>
    public class NormalizationElementMapping {
        Dictionary<IElement, IElement> _OriginalNormalizationMap;
        Dictionary<IElement, IElement> _NormalizationOriginalMap;
        Dictionary<string, string> _NormalizationOriginalNamesMap;
        public NormalizationElementMapping() {
            _OriginalNormalizationMap = new Dictionary<IElement, IElement>();
            _NormalizationOriginalMap = new Dictionary<IElement, IElement>();
        }
        public void RegisterElement(IElement original, IElement normalization) {
            if (original == null || normalization == null)
                return;
            // Dictionary.Add throws if the same original or normalization is registered twice.
            _OriginalNormalizationMap.Add(original, normalization);
            _NormalizationOriginalMap.Add(normalization, original);
        }
        /// <summary>
        /// Empty names are ignored; a repeated normalization name overwrites the earlier original
        /// name.
        /// </summary>
        public void AddNormalizationName(string normalizationName, string originalName) {
            if (string.IsNullOrEmpty(normalizationName) || string.IsNullOrEmpty(originalName))
                return;
            if (_NormalizationOriginalNamesMap == null)
                _NormalizationOriginalNamesMap = new Dictionary<string, string>();
            if (_NormalizationOriginalNamesMap.ContainsKey(normalizationName))
                _NormalizationOriginalNamesMap[normalizationName] = originalName;
            else
                _NormalizationOriginalNamesMap.Add(normalizationName, originalName);
        }
        /// <summary>
        /// Acts only when oldElement is a registered normalization. The original is pointed at
        /// newElement and the reverse entry is moved, which throws if newElement is already
        /// registered.
        /// </summary>
        public void ReplaceNormalization(IElement oldElement, IElement newElement) {
            IElement original = GetOriginal(oldElement);
            if (original == null)
                return;
            _OriginalNormalizationMap[original] = newElement;
            _NormalizationOriginalMap.Remove(oldElement);
            _NormalizationOriginalMap.Add(newElement, original);
        }
        /// <summary>
        /// Returns null for a null or unregistered normalization.
        /// </summary>
        public IElement GetOriginal(IElement normalization) {
            if (normalization == null)
                return null;
            IElement result;
            if (_NormalizationOriginalMap.TryGetValue(normalization, out result))
                return result;
            return null;
        }
        /// <summary>
        /// Returns null for a null or unregistered original.
        /// </summary>
        public IElement GetNormalization(IElement original) {
            if (original == null)
                return null;
            IElement result;
            if (_OriginalNormalizationMap.TryGetValue(original, out result))
                return result;
            return null;
        }
        /// <summary>
        /// Returns the name unchanged when it is empty or has no recorded original.
        /// </summary>
        public string GetOriginalName(string name) {
            if (string.IsNullOrEmpty(name) || _NormalizationOriginalNamesMap == null)
                return name;
            string result;
            if (!_NormalizationOriginalNamesMap.TryGetValue(name, out result))
                return name;
            return result;
        }
        /// <summary>
        /// Returns the originals, which are the keys of the forward map.
        /// </summary>
        public IEnumerable<IBaseVariable> GetOriginalVariables() {
            return NormalizationUtils.ConvertTo<IBaseVariable>(_OriginalNormalizationMap.Keys);
        }
    }
}
