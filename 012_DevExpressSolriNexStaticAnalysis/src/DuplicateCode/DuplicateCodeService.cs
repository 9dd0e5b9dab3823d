/*
 * Gives the rest of the analysis a single static slot for the registered duplicate-code engine.
 * RegisterDuplicateCodeEngine replaces whatever was stored, and GetSourceFile asks that engine for
 * a file, returning null until one is registered. The event-args class collects removed duplicate
 * items and removed clusters, and GetAffectedFiles reduces both to a set of lower-cased file
 * paths.
 */
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using System;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode {
	public static class DuplicateCodeService {
		private static IDuplicateCodeAnalysisEngine _Engine;
		public static void RegisterDuplicateCodeEngine(IDuplicateCodeAnalysisEngine engine) {
			_Engine = engine;
		}
		public static IDuplicateCodeAnalysisEngine GetAnalysisEngine() {
			return _Engine;
		}
		public static SourceFile GetSourceFile(string filePath) {
			IDuplicateCodeAnalysisEngine engine = GetAnalysisEngine();
			if (engine == null)
				return null;
			return engine.FindSourceFile(filePath);
		}
	}
	/// <summary>
	/// Pairs a removed duplicate with the cluster held alongside it.
	/// </summary>
	public class RemovedDuplicateCodeItem {
		public DuplicateCodeCluster Cluster { get; set; }
		public DuplicateCodeItem Item { get; set; }
	}
	public class DuplicateCodeItemsRemovedEventArgs {
		private System.Collections.Generic.List<RemovedDuplicateCodeItem> _RemovedItems;
		private System.Collections.Generic.List<DuplicateCodeCluster> _RemovedClusters;
		public DuplicateCodeItemsRemovedEventArgs() {
			_RemovedItems = new System.Collections.Generic.List<RemovedDuplicateCodeItem>();
			_RemovedClusters = new System.Collections.Generic.List<DuplicateCodeCluster>();
		}
		private void AddFilePaths(DictionaryBasedHashSet<string> affectedFiles, System.Collections.Generic.IEnumerable<DuplicateCodeItem> items) {
			if (items == null)
				return;
			foreach (DuplicateCodeItem item in items)
				AddFilePath(affectedFiles, item);
		}
		private void AddFilePath(DictionaryBasedHashSet<string> affectedFiles, DuplicateCodeItem item) {
			if (item == null)
				return;
			AddFilePath(affectedFiles, item.FilePath);
		}
		/// <summary>
		/// Lower-casing makes paths that differ only in case count once; a null affectedFiles is
		/// ignored.
		/// </summary>
		private void AddFilePath(DictionaryBasedHashSet<string> affectedFiles, string filePath) {
			if (affectedFiles == null)
				return;
			if (filePath != null)
				filePath = filePath.ToLower();
			if (!affectedFiles.Contains(filePath))
				affectedFiles.Add(filePath);
		}
		public void RegisterRemovedItem(RemovedDuplicateCodeItem item) {
			_RemovedItems.Add(item);
		}
		public void RegisterRemovedCluster(DuplicateCodeCluster cluster) {
			_RemovedClusters.Add(cluster);
		}
		/// <summary>
		/// Builds a new set on each call from the removed items and from every duplicate of each
		/// removed cluster. For example, a removed item in C:\A.cs plus a removed cluster with
		/// duplicates in c:\a.cs and B.cs gives c:\a.cs and b.cs. Null items and null Duplicates
		/// lists are skipped.
		/// </summary>
		public System.Collections.Generic.IEnumerable<string> GetAffectedFiles() {
			DictionaryBasedHashSet<string> affectedFiles = new DictionaryBasedHashSet<string>();
			foreach (RemovedDuplicateCodeItem removedItem in _RemovedItems) {
				AddFilePath(affectedFiles, removedItem.Item);
			}
			foreach (DuplicateCodeCluster cluster in RemovedClusters) {
				AddFilePaths(affectedFiles, cluster.Duplicates);
			}
			return affectedFiles;
		}
		public System.Collections.Generic.IEnumerable<RemovedDuplicateCodeItem> RemovedItems { get { return _RemovedItems; } }
		public System.Collections.Generic.IEnumerable<DuplicateCodeCluster> RemovedClusters { get { return _RemovedClusters; } }
	}
}
