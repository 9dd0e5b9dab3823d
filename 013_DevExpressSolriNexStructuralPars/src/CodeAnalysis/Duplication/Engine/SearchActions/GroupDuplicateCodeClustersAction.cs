/*
 * Turns each hash bucket from Context.AllVectorsHash into a DuplicateCodeCluster and stores the
 * list in Context.Clusters. Buckets holding fewer than two fingerprints are first removed from
 * that same dictionary. Each remaining fingerprint then loads its nodes and becomes a
 * DuplicateCodeItem carrying its first node, file path, project path and range.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication.Engine.SearchActions
{
    internal class GroupDuplicateCodeClustersAction : DuplicateCodeSearcherAction
    {
        private List<DuplicateCodeCluster> GroupDuplicateCodeClusters(Dictionary<int, List<DuplicateCodeBlockFingerPrint>> vectorHash) {
			// Keys are copied to an array first, because removing entries while enumerating
			// vectorHash.Keys would throw InvalidOperationException.
			int[] keys = new int[vectorHash.Keys.Count];
			vectorHash.Keys.CopyTo(keys, 0);
        	foreach (int key in keys)
			{
				List<DuplicateCodeBlockFingerPrint> vectorList = vectorHash[key];
				if (vectorList.Count < 2)
					vectorHash.Remove(key);
			}

			List<DuplicateCodeCluster> result = new List<DuplicateCodeCluster>();
            foreach (int hash in vectorHash.Keys)
            {
                DuplicateCodeCluster cluster = new DuplicateCodeCluster();
                CreateDuplicateCodeItems(cluster, vectorHash[hash]);
                result.Add(cluster);
            }
            return result;
        }

        private void CreateDuplicateCodeItems(DuplicateCodeCluster cluster, List<DuplicateCodeBlockFingerPrint> vectorList) {
            foreach (DuplicateCodeBlockFingerPrint vector in vectorList)
                AddDuplicateCodeItem(cluster, vector);
        }

        private void AddDuplicateCodeItem(DuplicateCodeCluster cluster, DuplicateCodeBlockFingerPrint vector) {
            IEnumerable<IElement> vectorNodes = vector.LoadNodes();
            DuplicateCodeItem item = CreateDuplicateCodeItem(vector, vectorNodes);
            // A fingerprint whose nodes are empty, or whose first node has no file, gives no item,
            // so a cluster can end up with fewer than two items.
            if (item != null)
                cluster.AddDuplicate(item);
        }

        private DuplicateCodeItem CreateDuplicateCodeItem(DuplicateCodeBlockFingerPrint vector, IEnumerable<IElement> nodes) {
            IElement firstNode = LinqHelper.FirstOrDefault(nodes);
            if (firstNode == null || firstNode.FirstFile == null)
                return null;

			DuplicateCodeItem item = new DuplicateCodeItem();
			
			item.AddNodes(nodes);
			item.FirstNode = firstNode;
			item.FilePath = firstNode.FirstFile.Name;
			// ProjectPath stays unset when the first node has no project, and Range comes from the
			// fingerprint rather than from the loaded nodes.
			if (firstNode.Project != null)
				item.ProjectPath = firstNode.Project.FilePath;
			item.Range = vector.Range;
			
			return item;
        }

        protected override string GetStartLogMessage() {
            return "Creating duplicate code clusters ...";
        }
        protected override void PerformStep() {
            Context.Clusters = GroupDuplicateCodeClusters(Context.AllVectorsHash);
        }
    }
}
