/*
 * Deletes every cluster in Context.Clusters that holds fewer than two items, not only the empty
 * ones, so only clusters still pairing at least two duplicates remain.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
    internal class RemoveEmptyClustersAction : DuplicateCodeSearcherAction
    {
        private void RemoveEmptyClusters(List<DuplicateCodeCluster> clusters) {
            if (clusters == null)
                return;
            int count = clusters.Count;
            // The backward loop lets RemoveAt(i) run without shifting the clusters still to be
            // visited.
            for (int i = count - 1; i >= 0; i--)
            {
                DuplicateCodeCluster cluster = clusters[i];
                if (cluster.DuplicatesCount > 1)
                    continue;
                clusters.RemoveAt(i);
            }
        }
        protected override string GetStartLogMessage()
        {
            return "Removing empty clusters ...";
        }
        protected override void PerformStep() {
            RemoveEmptyClusters(Context.Clusters);
        }
    }
}
