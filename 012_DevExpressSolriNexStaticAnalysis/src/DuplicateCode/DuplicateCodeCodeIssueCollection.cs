/*
 * Keeps duplicate-code issues grouped by file path, with paths compared case-insensitively and
 * every public member locking the instance. Create turns a search result into a new collection
 * with one issue per duplicate whose file the solution can find. SetCodeIssues replaces a file's
 * list wholesale, and AddCodeIssue appends to it. A file key, once created, stays even if its list
 * is emptied, so it still appears in GetFilesWithIssues.
 */
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;
using System.Collections.Generic;
using System;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode {
	public class DuplicateCodeCodeIssueCollection {
		private Dictionary<string, List<CodeIssue>> _Issues;
		public DuplicateCodeCodeIssueCollection() {
			_Issues = new Dictionary<string, List<CodeIssue>>(StringComparer.OrdinalIgnoreCase);
		}
		/// <summary>
		/// Returns the stored list for the file, adding an empty one first if it is absent; callers
		/// must already hold the lock. Because GetFileIssues goes through here, querying an unknown
		/// file also registers that file with an empty list.
		/// </summary>
		private List<CodeIssue> GetFileIssuesList(string file) {
			List<CodeIssue> issues;
			if (!_Issues.TryGetValue(file, out issues)) {
				issues = new List<CodeIssue>();
				_Issues.Add(file, issues);
			}
			return issues;
		}
		public void SetCodeIssues(DuplicateCodeCodeIssueCollection collection) {
			if (collection == null)
				return;
			lock (this) {
				foreach (string file in collection._Issues.Keys) {
					List<CodeIssue> fileIssues = collection._Issues[file];
					SetCodeIssues(file, fileIssues);
				}
			}
		}
		/// <summary>
		/// An empty fileIssues clears the file's list but leaves its key in place.
		/// </summary>
		public void SetCodeIssues(string file, IEnumerable<CodeIssue> fileIssues) {
			if (string.IsNullOrEmpty(file) || fileIssues == null)
				return;
			lock (this) {
				List<CodeIssue> list = GetFileIssuesList(file);
				list.Clear();
				list.AddRange(fileIssues);
			}
		}
		public void AddCodeIssue(string file, CodeIssue issue) {
			if (string.IsNullOrEmpty(file) || issue == null)
				return;
			lock (this) {
				List<CodeIssue> list = GetFileIssuesList(file);
				list.Add(issue);
			}
		}
		public IEnumerable<CodeIssue> GetFileIssues(string file) {
			lock (this) {
				if (_Issues == null || _Issues.Count == 0)
					return null;
				return GetFileIssuesList(file);
			}
		}
		/// <summary>
		/// The lock is taken on the first MoveNext and held until enumeration ends or the
		/// enumerator is disposed.
		/// </summary>
		public IEnumerable<string> GetFilesWithIssues() {
			lock (this) {
				foreach (string file in _Issues.Keys)
					yield return file;
			}
		}
		public static DuplicateCodeCodeIssueCollection Create(SolutionElement solution, DuplicateCodeSearchTaskResult result, CodeIssueProvider provider, DuplicateCodeAnalysisBlockLevel level) {
			if (result == null)
				return null;
			DuplicateCodeCodeIssueCollection list = new DuplicateCodeCodeIssueCollection();
			foreach (DuplicateCodeCluster cluster in result.Clusters) {
				foreach (DuplicateCodeItem item in cluster.Duplicates) {
					string file = item.FilePath;
					SourceFile source = solution.FindSourceFile(item.FilePath);
					if (source != null) {
						CodeIssue issue = new DuplicateCodeIssue(provider, item.Range, item, cluster, level);
						issue.Provider = provider;
						// Tagging the item lets code that holds only the duplicate item reach the
						// issue built for it.
						item.Tag = issue;
						list.AddCodeIssue(file, issue);
					}
				}
			}
			return list;
		}
	}
}
