/*
 * Drops cluster items so that each pair of file name and source range survives at most once across
 * all clusters of the search context. This works because one set, built in FilterByFileAndRange,
 * is shared by every cluster in list order. Items with no nodes, no first node, or no file on that
 * node are dropped too. Rejected positions are collected during the scan and removed afterwards.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
	using DevExpress.ZenmeRix.Common;

	internal class FilterClustersByFileAndRangeAction : DuplicateCodeSearcherAction
    {
        private void FilterByFileAndRange(List<DuplicateCodeCluster> clusters) {
			DictionaryBasedHashSet<Tuple<string, SourceRange>> fileRangeHash = new DictionaryBasedHashSet<Tuple<string, SourceRange>>();
            foreach (DuplicateCodeCluster cluster in clusters)
                FilterByFileAndRange(fileRangeHash, cluster);
        }
        private void FilterByFileAndRange(DictionaryBasedHashSet<Tuple<string, SourceRange>> fileRangeHash, DuplicateCodeCluster cluster) {
            // newCount counts the items kept so far, which is the index the current item will hold
            // once the earlier rejects are removed. For [A, B, C] with B and C rejected, both
            // record 1, and RemoveAt(1) run twice removes B, then C.
            int newCount = 0;
            List<int> itemsForRemoving = new List<int>();
            for (int i = 0; i < cluster.DuplicatesCount; i++)
            {
                DuplicateCodeItem currentItem = cluster.GetDuplicateItem(i);
                if (currentItem == null ||
					currentItem.Nodes == null) {
                    itemsForRemoving.Add(newCount);
                    continue;
                }
                IElement firstNode = LinqHelper.FirstOrDefault(currentItem.Nodes);
                if (firstNode == null || firstNode.FirstFile == null)
                {
                    itemsForRemoving.Add(newCount);
                    continue;
                }
                SourceRange range = currentItem.Range;

				string fileName = firstNode.FirstFile.Name;
                Tuple<string, SourceRange> fileRange = new Tuple<string, SourceRange>(fileName, range);
                if (fileRangeHash.Contains(fileRange)) {
                    itemsForRemoving.Add(newCount);
                    continue;
                }
                fileRangeHash.Add(fileRange);

                newCount++;
            }
            for (int i = 0; i < itemsForRemoving.Count; i++) {
                cluster.RemoveAt(itemsForRemoving[i]);
            }
        }
        protected override string GetStartLogMessage() {
            return "Filter by file and range ...";
        }
        protected override void PerformStep() {
            FilterByFileAndRange(Context.Clusters);
        }
    }
}
