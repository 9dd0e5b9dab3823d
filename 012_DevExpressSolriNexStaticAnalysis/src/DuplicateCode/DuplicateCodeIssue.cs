/*
 * Represents one duplicated block as a code issue of type DuplicateCode, keeping its item and
 * analysis level while the base stores the whole cluster as its data. GetCluster recovers that
 * cluster by casting Data. GetRelatedLocations yields the base's locations followed by one
 * location per duplicate in the cluster.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using System;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode {
	[Serializable]
	public class DuplicateCodeIssue : CodeIssue {
		private DuplicateCodeItem _DuplicateCodeItem;
		private DuplicateCodeAnalysisBlockLevel _AnalysisLevel;
		public DuplicateCodeIssue(CodeIssueProvider provider, SourceRange range, DuplicateCodeItem item,
			DuplicateCodeCluster cluster, DuplicateCodeAnalysisBlockLevel level)
			: base(provider, range, CodeIssueType.DuplicateCode, "Duplicate code", cluster) {
			_DuplicateCodeItem = item;
			_AnalysisLevel = level;
		}
		/// <summary>
		/// For each duplicate, builds a location from its first node's file name and its range,
		/// using an empty project name when the file has no project. Each location is tagged with
		/// its duplicate so a consumer can map it back. A null cluster yields nothing.
		/// </summary>
		private IEnumerable<CodeIssueRelatedLocation> GetRelatedLocations(DuplicateCodeCluster cluster) {
			if (cluster == null)
				yield break;
			foreach (DuplicateCodeItem duplicateItem in cluster.Duplicates) {
				SourceFile file = duplicateItem.FirstNode.FirstFile as SourceFile;
				string projectName = string.Empty;
				IProjectElement project = file.Project;
				if (project != null)
					projectName = project.FullName;
				CodeIssueRelatedLocation relatedLocation = new CodeIssueRelatedLocation(projectName, file.Name, duplicateItem.Range);
				relatedLocation.Tag = duplicateItem;
				yield return relatedLocation;
			}
		}
		protected DuplicateCodeAnalysisBlockLevel AnalysisLevel { get { return _AnalysisLevel; } }
		public override IEnumerable<CodeIssueRelatedLocation> GetRelatedLocations() {
			IEnumerable<CodeIssueRelatedLocation> locations = base.GetRelatedLocations();
			foreach (CodeIssueRelatedLocation location in locations)
				yield return location;
			DuplicateCodeCluster cluster = GetCluster();
			locations = GetRelatedLocations(cluster);
			foreach (CodeIssueRelatedLocation location in locations)
				yield return location;
		}
		public override void ReportIssue() { }
		public DuplicateCodeCluster GetCluster() {
			return Data as DuplicateCodeCluster;
		}
		public DuplicateCodeItem DuplicateCodeItem { get { return _DuplicateCodeItem; } }
		public override bool CanReportIssue { get { return true; } }
	}
}
