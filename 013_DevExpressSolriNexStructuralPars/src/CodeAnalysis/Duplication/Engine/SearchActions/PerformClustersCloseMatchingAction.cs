/*
 * Splits each cluster in Context.Clusters into groups whose items fully match structurally, and
 * replaces Context.Clusters with those groups. For every input cluster, PerformCloseMatchingStep
 * repeatedly takes the last item as a pivot. It pulls out each remaining item that
 * StrictDuplicateCodeBlockMatching finds equal to the pivot and returns the pivot with its matches
 * as a new cluster. Input clusters are emptied as a side effect, and pivots that match nothing are
 * discarded.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
	using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.ResolverService;

	internal class PerformClustersCloseMatchingAction : DuplicateCodeSearcherAction
    {
        private List<DuplicateCodeCluster> PerformCloseMatching(List<DuplicateCodeCluster> result) {
			// The resolver stays null, so every matcher built in MatchBlocks receives no resolver.
			ISourceTreeResolver sourceTreeResolver = null;
            if (result == null)
                return new List<DuplicateCodeCluster>();
            List<DuplicateCodeCluster> allClusters = new List<DuplicateCodeCluster>();
            for (int i = result.Count - 1; i >= 0; i--) {
                DuplicateCodeCluster currentCluster = result[i];
                DuplicateCodeCluster currentChild = PerformCloseMatchingStep(sourceTreeResolver, currentCluster);
                // Each step removes at least the pivot, so the count strictly falls and the loop
                // ends once one item or none is left. That last item is never grouped.
                while (currentCluster != null && currentCluster.DuplicatesCount > 1)
                {
                    if (currentChild != null)
                        allClusters.Add(currentChild);
                    currentChild = PerformCloseMatchingStep(sourceTreeResolver, currentCluster);
                }
                if (currentChild != null)
                    allClusters.Add(currentChild);
            }
            return allClusters;
        }

        /// <summary>
        /// Example: for [A, B, C, D] where A and C match D, D is the pivot and the backward scan
        /// moves C, then A. The result is [C, A, D], and the cluster keeps [B].
        /// </summary>
        private DuplicateCodeCluster PerformCloseMatchingStep(ISourceTreeResolver resolver, DuplicateCodeCluster cluster) {
            if (cluster == null || cluster.DuplicatesCount <= 1)
                return null;
            DuplicateCodeCluster matchedCluster = new DuplicateCodeCluster();
            int index = cluster.DuplicatesCount;
            int firstMatchCodeIndex = index - 1;
            DuplicateCodeItem firstMatchCode = cluster.GetDuplicateItem(firstMatchCodeIndex);
            cluster.RemoveAt(firstMatchCodeIndex);
            index = cluster.DuplicatesCount;
            // Scanning backward keeps RemoveAt(i) from shifting indices not yet visited.
            for (int i = index - 1; i >= 0; i--)
            {
                DuplicateCodeItem currentMatchCode = cluster.GetDuplicateItem(i);
                if (MatchBlocks(resolver, firstMatchCode, currentMatchCode))
                {
                    matchedCluster.AddDuplicate(currentMatchCode);
                    cluster.RemoveAt(i);
                }
            }
            if (matchedCluster.DuplicatesCount > 0) {
                matchedCluster.AddDuplicate(firstMatchCode);
                return matchedCluster;
            }
            return null;
        }

        private bool MatchBlocks(ISourceTreeResolver resolver, DuplicateCodeItem first, DuplicateCodeItem second) {
			if (first == null || second == null) return false;
            IDuplicateCodeBlockMatchingStrategy algorithm = new StrictDuplicateCodeBlockMatching(resolver);
            IElementCollection firstNodes = GetNodesToMatch(first);
            IElementCollection secondNodes = GetNodesToMatch(second);
            DuplicateCodeBlockMatchingResult result = algorithm.Match(firstNodes, secondNodes);
            return result.FullMatch;
        }

        private IElementCollection GetNodesToMatch(DuplicateCodeItem item) {
            List<IElement> nodes = new List<IElement>(item.Nodes);
            // A lone method node is compared through its code children, so the method element
            // itself takes no part in the comparison.
            if ((nodes.Count == 1) && (nodes[0] is IMethodElement))
				return ToIElementCollection(nodes[0].CodeChildren);
            return ToIElementCollection(item.Nodes);
        }
		
		private IElementCollection ToIElementCollection(IEnumerable<IElement> elements) {
			IElementCollection collection = new IElementCollection();
			foreach(IElement element in elements)
				collection.Add(element);
			return collection;
		}
		protected override string GetStartLogMessage()
        {
            return "Close matching for clusters ...";
        }
        protected override void PerformStep() {
            Context.Clusters = PerformCloseMatching(Context.Clusters);
        }
    }
}
