/*
 * Works out which parts of structurally duplicated code blocks should be highlighted together.
 * HighlightingEngine normalizes each block of a cluster, matches every ordered pair of blocks with
 * HighlightingDuplicateBlockMatching and, for each full match, stores the matched variables in
 * both directions and the per-variable ranges of the second block in a
 * DuplicateCodeBlockHighlighting. Expressions that stand for inlined variables are paired during
 * matching and turned into extra entries that carry inlined names. A caller then picks a
 * highlighting in one block and asks for the corresponding highlightings in another, found through
 * the stored variable maps or, failing that, through inlined names.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Normalization;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication {
    /// <summary>
    /// Matcher that, on top of the base structural comparison, collects pairs of matched variables
    /// and pairs of matched expressions that involve inlined variables.
    /// </summary>
    public class HighlightingDuplicateBlockMatching : DuplicateCodeBlockMatching {
        Dictionary<IElement, IElement> _VariablesMap = new Dictionary<IElement, IElement>();

        public HighlightingDuplicateBlockMatching(DuplicateCodeBlock firstBlock, DuplicateCodeBlock secondBlock)
            : base(null, firstBlock, secondBlock) {
        }

        /// <summary>
        /// Records the pair in the match result when either side is an inlined variable expression;
        /// the two lists stay index-aligned because both entries are always added together.
        /// </summary>
        void AddInlinedExpressionsIfNeeded(IExpression firstExpression, IExpression secondExpression) {
            if (firstExpression == null || secondExpression == null)
                return;
            if (_FirstBlock.IsInlinedVariableExpression(firstExpression) || _SecondBlock.IsInlinedVariableExpression(secondExpression)) {
                _Result.Expressions1.Add(firstExpression.ToLanguageElement());
                _Result.Expressions2.Add(secondExpression.ToLanguageElement());
            }
        }

        /// <summary>
        /// Used by the operator, primitive, logical and relational overrides so those expressions
        /// match when their child collections fully match.
        /// </summary>
        bool CheckChildrenMatch(IExpression first, IExpression second, bool setMatchResult) {
            IElementCollection childrenX = GetChildren(first);
            IElementCollection childrenY = GetChildren(second);
            return CheckFullMatch(childrenX, childrenY, setMatchResult);
        }

        #region Overrides

        public override bool CheckFullMatch(IElement firstElement, IElement secondElement, bool setMatchResult) {
            var isFullMatch = base.CheckFullMatch(firstElement, secondElement, setMatchResult);
            // Only variables of a full match are recorded; the first partner seen for a variable
            // is kept and later ones are ignored.
            if (isFullMatch && firstElement is IBaseVariable && secondElement is IBaseVariable && !_VariablesMap.ContainsKey(firstElement)) {
                _VariablesMap.Add(firstElement, secondElement);
            }
            return isFullMatch;
        }

        protected override bool CheckBinaryOperationMatch(IBinaryOperatorExpression first, IBinaryOperatorExpression second, bool setMatchResult) {
            return CheckChildrenMatch(first, second, setMatchResult);
        }

        protected override bool CheckPrimitiveExpressionMatch(IPrimitiveExpression first, IPrimitiveExpression second, bool setMatchResult) {
            return CheckChildrenMatch(first, second, setMatchResult);
        }

        protected override bool CheckLogicalOperationMatch(ILogicalOperationExpression first, ILogicalOperationExpression second, bool setMatchResult) {
            return CheckChildrenMatch(first, second, setMatchResult);
        }

        protected override bool CheckRelationOperation(IRelationalOperationExpression first, IRelationalOperationExpression second, bool setMatchResult) {
            return CheckChildrenMatch(first, second, setMatchResult);
        }

        public override bool CheckExpressionMatch(IExpression firstExpression, IExpression secondExpression, bool setMatchResult) {
            if (!base.CheckExpressionMatch(firstExpression, secondExpression, setMatchResult))
                return false;
            // Runs only after the base check succeeded, so inlined expression pairs are recorded
            // only for matching expressions.
            AddInlinedExpressionsIfNeeded(firstExpression, secondExpression);
            return true;
        }

        protected override bool CheckExpressionsSignatureMatch(IExpression firstExpr, IExpression secondExpr) {
            return false;
        }

        #endregion

        /// <summary>
        /// Keyed by variables of the first block's normalized tree, valued by their partners in the
        /// second; read by HighlightingEngine after a full match.
        /// </summary>
        internal Dictionary<IElement, IElement> VariablesMap { get { return _VariablesMap; } }
    }

    /// <summary>
    /// Result store: highlightings per block and variable correspondences per ordered block pair,
    /// queried to find which highlightings in one block belong to a selection in another.
    /// </summary>
    public class DuplicateCodeBlockHighlighting {
        Dictionary<DuplicateCodeBlock, List<HighlightingInfo>> _HighlightingMap = new Dictionary<DuplicateCodeBlock, List<HighlightingInfo>>();
        /// <summary>
        /// Keyed by the (selected, target) block pair; both directions are stored, and the first
        /// map registered for a pair is kept.
        /// </summary>
        Dictionary<KeyValuePair<DuplicateCodeBlock, DuplicateCodeBlock>, IDictionary<IElement, IElement>> _MatchingMap = new Dictionary<KeyValuePair<DuplicateCodeBlock, DuplicateCodeBlock>, IDictionary<IElement, IElement>>();
        /// <summary>
        /// Maps cluster items to their normalized blocks; stays null until SetCodeItemMap, so
        /// item-based lookups return null before then.
        /// </summary>
        Dictionary<DuplicateCodeItem, DuplicateCodeBlock> _BlockMap;


        public void Supplement(DuplicateCodeBlock block, HighlightingInfo info) {
            // Entries with a named variable are skipped when the block already has an entry for
            // the same variable element; nameless entries, such as inlined-expression ones, are
            // always appended.
            if (!String.IsNullOrEmpty(info.Name) && FindHighlightingInfo(block, info.Variable) != null)
                return;
            if (!_HighlightingMap.ContainsKey(block)) {
                _HighlightingMap.Add(block, new List<HighlightingInfo>());
            }
            var infos = _HighlightingMap[block];
            if (infos == null) {
                infos = new List<HighlightingInfo>();
                _HighlightingMap[block] = infos;
            }
            infos.Add(info);
        }


        public void SupplementRange(DuplicateCodeBlock block, IEnumerable<HighlightingInfo> infos) {
            foreach (HighlightingInfo info in infos) {
                Supplement(block, info);
            }
        }

        /// <summary>
        /// Returns null when the block is unknown, and otherwise the first entry in insertion order
        /// that satisfies the predicate.
        /// </summary>
        public HighlightingInfo FindHighlightingInfo(DuplicateCodeBlock block, Predicate<HighlightingInfo> predicate) {
            if (!_HighlightingMap.ContainsKey(block))
                return null;
            var infos = _HighlightingMap[block];
            if (infos == null)
                return null;
            return infos.Find(predicate);
        }

        public HighlightingInfo FindHighlightingInfo(DuplicateCodeBlock block, IElement variable) {
            return FindHighlightingInfo(block, currentInfo => currentInfo.Variable == variable);
        }

        public HighlightingInfo FindHighlightingInfoByName(DuplicateCodeBlock block, string name) {
            return FindHighlightingInfo(block, currentInfo => currentInfo.Name == name);
        }

        /// <summary>
        /// Collects at most one entry per block, the first with that name.
        /// </summary>
        public IEnumerable<HighlightingInfo> FindHighlightingInfosByName(string name) {
            var result = new List<HighlightingInfo>();
            foreach (var item in _HighlightingMap) {
                var block = item.Key;
                var findingResult = FindHighlightingInfoByName(block, name);
                if (findingResult != null)
                    result.Add(findingResult);
            }
            return result;
        }

        /// <summary>
        /// Returns the live list, so later Supplement calls show up in it; null for a null or
        /// unknown block.
        /// </summary>
        public IEnumerable<HighlightingInfo> GetHighlightingInfosForBlock(DuplicateCodeBlock block) {
            if (block == null)
                return null;
            if (!_HighlightingMap.ContainsKey(block))
                return null;
            return _HighlightingMap[block];
        }

        public IEnumerable<HighlightingInfo> GetHighlightingInfosForCodeItem(DuplicateCodeItem item) {
            if (_BlockMap == null || !_BlockMap.ContainsKey(item))
                return null;
            var block = _BlockMap[item];
            return GetHighlightingInfosForBlock(block);
        }

        /// <summary>
        /// Translates cluster items to their blocks; returns null when either item is null,
        /// unknown, or the item map was never set.
        /// </summary>
        public IEnumerable<HighlightingInfo> GetHighlightingInfoRelativeToBlock(DuplicateCodeItem firstItem, DuplicateCodeItem secondItem, HighlightingInfo selectedHighlighting, SourceRange range) {
            if (firstItem == null || secondItem == null || _BlockMap == null || !_BlockMap.ContainsKey(firstItem) || !_BlockMap.ContainsKey(secondItem))
                return null;
            return GetHighlightingInfoRelativeToBlock(_BlockMap[firstItem], _BlockMap[secondItem], selectedHighlighting, range);
        }

        public IEnumerable<HighlightingInfo> GetHighlightingInfoRelativeToBlock(DuplicateCodeBlock selectedBlock, DuplicateCodeBlock targetBlock, HighlightingInfo selectedHighlighting, SourceRange range) {
            var result = new List<HighlightingInfo>();
            // An unmatched pair yields an empty list, while a matched pair lacking entries on
            // either side yields null.
            if (!BlockMatch(selectedBlock, targetBlock))
                return result;
            var selectedInfos = GetHighlightingInfosForBlock(selectedBlock);
            var targetInfos = GetHighlightingInfosForBlock(targetBlock);
            if (selectedInfos == null || targetInfos == null)
                return null;
            var selectedVariable = selectedHighlighting.Variable;
            // The selected variable is turned into its normalized form because the stored maps
            // were built while matching the normalized methods.
            var selectedVariableMapping = selectedBlock.Context.GetVariableMapping();
            var normalizedSelectedVariable = selectedVariableMapping.GetNormalization(selectedVariable);
            var matchPair = new KeyValuePair<DuplicateCodeBlock, DuplicateCodeBlock>(selectedBlock, targetBlock);
            if (!_MatchingMap.ContainsKey(matchPair))
                return null;
            // Falls back to names when the selection has no variable (an inlined-expression entry)
            // or its normalized variable has no partner in the target block.
            var isResultBasedOnName = selectedVariable == null || !_MatchingMap[matchPair].ContainsKey(normalizedSelectedVariable);
            if (isResultBasedOnName) {
                foreach (var item in targetInfos) {
                    var canAdd = false;
                    // A nameless selection matches target entries whose inlined name under the
                    // target block equals its own; a named selection matches target entries
                    // inlined under the selected block with the selected variable's name.
                    if (selectedVariable == null) {
                        var currentInlinedName = item.GetInlinedName(targetBlock);
                        var selectedInlinedName = selectedHighlighting.GetInlinedName(targetBlock);
                        if (String.IsNullOrEmpty(currentInlinedName) || String.IsNullOrEmpty(selectedInlinedName))
                            continue;
                        if (item.WasInlined && currentInlinedName == selectedInlinedName)
                            canAdd = true;
                    } else
                        if (item.WasInlined && item.GetInlinedName(selectedBlock) == selectedVariable.Name)
                            canAdd = true;
                    if (canAdd)
                        result.Add(item);
                }
                return result;
            }
            // Partner of the selected variable in the target block's normalized tree.
            IElement normalizedVariable = _MatchingMap[matchPair][normalizedSelectedVariable];
            var targetVariableMapping = targetBlock.Context.GetVariableMapping();
            foreach (var item in targetInfos) {
                // Each target entry is normalized through the target block's mapping and kept when
                // it is the same element as the partner; entries without a normalized variable are
                // skipped.
                var normalizedTargetVariable = targetVariableMapping.GetNormalization(item.Variable);
                if (normalizedTargetVariable != null && normalizedTargetVariable == normalizedVariable)
                    result.Add(item);
            }
            return result;
        }

        /// <summary>
        /// Exposes every block with its entries, evaluated lazily over the live map.
        /// </summary>
        public IEnumerable<KeyValuePair<DuplicateCodeBlock, IEnumerable<HighlightingInfo>>> HighlightingInfos {
            get {
                foreach (var kvp in _HighlightingMap) {
                    yield return new KeyValuePair<DuplicateCodeBlock, IEnumerable<HighlightingInfo>>(kvp.Key, kvp.Value);
                }
            }
        }

        /// <summary>
        /// Called once the blocks of a cluster exist so item-based queries can resolve items to
        /// blocks.
        /// </summary>
        internal void SetCodeItemMap(Dictionary<DuplicateCodeItem, DuplicateCodeBlock> duplicateBlockMap) {
            _BlockMap = duplicateBlockMap;
        }

        /// <summary>
        /// Registers the map for (first, second) and its inversion for (second, first) so lookups
        /// work from either side; the values must be distinct, otherwise Add throws while building
        /// the inversion.
        /// </summary>
        internal void SetMatchedBlocks(DuplicateCodeBlock firstBlock, DuplicateCodeBlock secondBlock, Dictionary<IElement, IElement> variablesMap) {
            SetBlockMatching(firstBlock, secondBlock, variablesMap);
            var rightToLeftVariablesMap = new Dictionary<IElement, IElement>();
            foreach (var item in variablesMap) {
                rightToLeftVariablesMap.Add(item.Value, item.Key);
            }
            SetBlockMatching(secondBlock, firstBlock, rightToLeftVariablesMap);
        }

        /// <summary>
        /// The map is stored by reference, and a pair that is already registered keeps its earlier
        /// map.
        /// </summary>
        void SetBlockMatching(DuplicateCodeBlock targetBlock, DuplicateCodeBlock matchedBlock, IDictionary<IElement, IElement> variablesMap) {
            var matchPair = new KeyValuePair<DuplicateCodeBlock, DuplicateCodeBlock>(targetBlock, matchedBlock);
            if (!_MatchingMap.ContainsKey(matchPair)) {
                _MatchingMap.Add(matchPair, variablesMap);
            }
        }

        /// <summary>
        /// True only when the ordered pair was registered, which CalculateHighlightings does for
        /// each fully matching pair.
        /// </summary>
        bool BlockMatch(DuplicateCodeBlock firstBlock, DuplicateCodeBlock secondBlock) {
            var matchPair = new KeyValuePair<DuplicateCodeBlock, DuplicateCodeBlock>(firstBlock, secondBlock);
            return _MatchingMap.ContainsKey(matchPair);
        }
    }

    /// <summary>
    /// Entry point: normalizes blocks, matches them pairwise and fills a
    /// DuplicateCodeBlockHighlighting.
    /// </summary>
    public class HighlightingEngine {
        /// <summary>
        /// Creates a fresh normalizer per block whose rules are limited to the given range, with a
        /// caching resolver provider.
        /// </summary>
        SourceTreeNormalizer GetNormalizer(SourceRange range) {
            var normalizer = new SourceTreeNormalizer();
            var normalizationResolver = new CachingNormalizationResolverProvider();
            normalizer.SetNormalizationResolverProvider(normalizationResolver);
            var rulesProvider = new BlockNormalizationRulesProvider();
            rulesProvider.BlockRange = range;
            normalizer.SetRules(rulesProvider.Get());
            return normalizer;
        }

        /// <summary>
        /// Returns null when the item cannot be turned into a block; otherwise the block is
        /// normalized over the item's range before it is returned.
        /// </summary>
        DuplicateCodeBlock GetNormalizedDuplicateCodeBlock(DuplicateCodeItem item) {
            var block = DuplicateCodeBlock.FromDuplicateCodeItem(item);
            if (block == null)
                return null;
            var normalizer = GetNormalizer(item.Range);
            block.Normalize(normalizer);
            return block;
        }
		
        /// <summary>
        /// Items whose block cannot be built are left out, so the map may hold fewer entries than
        /// the cluster.
        /// </summary>
        Dictionary<DuplicateCodeItem, DuplicateCodeBlock> GetNormalizedBlocksMap(DuplicateCodeCluster cluster) {
            var result = new Dictionary<DuplicateCodeItem, DuplicateCodeBlock>();
            foreach (var item in cluster.Duplicates) {
                var block = GetNormalizedDuplicateCodeBlock(item);
                if (block != null)
                    result.Add(item, block);
            }
            return result;
        }

        /// <summary>
        /// Matches by name rather than by element identity.
        /// </summary>
        static HighlightingInfo FindHighlightingInfoInCollection(List<HighlightingInfo> highlightingInfos, IBaseVariable variable) {
            return highlightingInfos.Find(info => info.Name == variable.Name);
        }

        void ProcessInlinedVariablesIfNeeded(DuplicateCodeBlock firstBlock, DuplicateCodeBlock secondBlock, DuplicateCodeBlockMatchingResult matchResult, DuplicateCodeBlockHighlighting result) {
            // Expressions are paired by index, so both lists must be non-empty and of equal
            // length; anything else skips all inlined processing.
            var needProcessing = matchResult.Expressions1 != null && matchResult.Expressions1.Count > 0 && matchResult.Expressions2 != null && matchResult.Expressions2.Count > 0 && matchResult.Expressions1.Count == matchResult.Expressions2.Count;
            if (!needProcessing)
                return;
            for (int i = 0; i < matchResult.Expressions2.Count; i++) {
                Expression expression1 = matchResult.Expressions1[i];
                Expression expression2 = matchResult.Expressions2[i];
                // Original inlined declarations behind each expression; either side may be null.
                IBaseVariable variableDeclaration1 = firstBlock.GetOriginalInlinedVariableDeclaration(expression1);
                IBaseVariable variableDeclaration2 = secondBlock.GetOriginalInlinedVariableDeclaration(expression2);
                if (variableDeclaration1 == null && variableDeclaration2 == null)
                    continue;
                // Only the first block inlined a variable: the second block gets a nameless entry
                // covering its own expression, tagged with the first block's variable name under
                // the first block.
                if (variableDeclaration2 == null) {
                    var variable1 = variableDeclaration1;
                    var processedInfo = new HighlightingInfo(null, new List<SourceRange> { expression2.ToLanguageElement().Range }, SourcePoint.Empty);
                    processedInfo.AddInlinedName(firstBlock, variable1.Name);
                    result.Supplement(secondBlock, processedInfo);
                } else {
                    var variable2 = variableDeclaration2;
                    // An existing entry for the second block's variable just gains the inlined
                    // names for both blocks, and no new entry is made.
                    var existentInfo = result.FindHighlightingInfoByName(secondBlock, variable2.Name);
                    if (existentInfo != null) {
                        existentInfo.AddInlinedName(secondBlock, variable2.Name);
                        if (variableDeclaration1 != null)
                            existentInfo.AddInlinedName(firstBlock, variableDeclaration1.Name);
                        continue;
                    }
                    // The ranges serve only as a check; the new entry highlights just the
                    // expression's range and records the inlined name under the second block.
                    var ranges = GetHighlightingRanges(secondBlock, variable2);
                    if (ranges == null)
                        continue;
                    var processedInfo = new HighlightingInfo(null, new List<SourceRange> { expression2.ToLanguageElement().Range }, SourcePoint.Empty);
                    processedInfo.AddInlinedName(secondBlock, variable2.Name);
                    result.Supplement(secondBlock, processedInfo);
                }
            }
        }

        /// <summary>
        /// Calculates highlightings within specified duplicate cluster
        /// </summary>
        /// <param name="cluster">Structural duplicated cluster to be processed</param>
        /// <returns>Returns a set of highlighting data for each duplicate code block</returns>
        public DuplicateCodeBlockHighlighting CalculateHighlightings(DuplicateCodeCluster cluster) {
            if (cluster == null)
                return null;
            // The item map is attached to the result so item-based queries on it work.
            Dictionary<DuplicateCodeItem, DuplicateCodeBlock> itemBlockMap = GetNormalizedBlocksMap(cluster);
            DuplicateCodeBlockHighlighting result = CalculateHighlightings(itemBlockMap.Values);
            if (result != null)
                result.SetCodeItemMap(itemBlockMap);
            return result;
        }

        /// <summary>
        /// Calculates highlightings within specified collection of duplicate code blocks
        /// </summary>
        /// <param name="blocks">Collection of duplicate blocks to be processed</param>
        /// <returns>Set of highlighting data for each duplicate code block</returns>
        public DuplicateCodeBlockHighlighting CalculateHighlightings(IEnumerable<DuplicateCodeBlock> blocks) {
            var result = new DuplicateCodeBlockHighlighting();
            List<DuplicateCodeBlock> blockList = new List<DuplicateCodeBlock>(blocks);
            // An empty collection returns an empty result with no matches.
            if (blockList.Count < 1)
                return result;
            var count = blockList.Count;
            // Every ordered pair is matched, including each block with itself, so a block that
            // fully matches at least itself receives its variable entries and a self-map; for n
            // blocks this runs n*n matches, e.g. 9 for 3 blocks.
            for (int i = 0; i < count; i++) {
                var firstBlock = blockList[i];
                if (firstBlock == null)
                    continue;
                var firstMethod = firstBlock.NormalizedBlockMethod;
                if (firstMethod == null)
                    continue;
                for (int j = 0; j < count; j++) {
                    var secondBlock = blockList[j];
                    if (secondBlock == null)
                        continue;
                    var secondMethod = secondBlock.NormalizedBlockMethod;
                    if (secondMethod == null)
                        continue;
                    var matching = new HighlightingDuplicateBlockMatching(firstBlock, secondBlock);
                    // A fresh matcher per pair keeps variable maps from leaking between pairs.
                    var matchResult = matching.Match(firstMethod.Children, secondMethod.Children);
                    if (!matchResult.FullMatch)
                        continue;
                    // The steps run in this order because the inlined step looks up, by name,
                    // entries that CalculateHighlightingInfos has just added for the second block.
                    result.SetMatchedBlocks(firstBlock, secondBlock, matching.VariablesMap);
                    var highlightings = CalculateHighlightingInfos(secondBlock);
                    result.SupplementRange(secondBlock, highlightings);
                    ProcessInlinedVariablesIfNeeded(firstBlock, secondBlock, matchResult, result);
                }
            }
            return result;
        }

        /// <summary>
        /// Returns null for a missing block, context or variable; otherwise the declaration's name
        /// range comes first, followed by one name range per original reference.
        /// </summary>
        IEnumerable<SourceRange> GetHighlightingRanges(DuplicateCodeBlock block, IBaseVariable local) {
            if (block == null || block.Context == null || local == null)
                return null;
            var references = block.GetOriginalReferences(local);
            var ranges = new List<SourceRange>();
            // Picks the declaration whose name range is highlighted; only the first name range of
            // each element is used, not its full extent.
            var variableDeclaration = block.GetOriginalDeclarationForParameterIfPossible(local);
            SourceRange localDeclarationRange = (SourceRange)((IElement)variableDeclaration).FirstNameRange;
            ranges.Add(localDeclarationRange);
            foreach (IElement reference in references) {
                var referenceRange = (SourceRange)reference.FirstNameRange;
                ranges.Add(referenceRange);
            }
            return ranges;
        }

        /// <summary>
        /// Builds one unshifted entry per original variable of the block, in the context's order,
        /// each covering its declaration and references.
        /// </summary>
        List<HighlightingInfo> CalculateHighlightingInfos(DuplicateCodeBlock block) {
            if (block == null || block.Context == null)
                return null;
            var highlightingInfos = new List<HighlightingInfo>();
            var localVariables = block.Context.GetOriginalVariables();
            foreach (IBaseVariable localVariable in localVariables) {
                var ranges = GetHighlightingRanges(block, localVariable);
                highlightingInfos.Add(new HighlightingInfo(localVariable, ranges, SourcePoint.Empty));
            }
            return highlightingInfos;
        }
    }
}
