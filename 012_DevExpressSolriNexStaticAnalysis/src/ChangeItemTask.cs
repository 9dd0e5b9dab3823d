/*
 * Runs the enabled code issue providers over one changed item, which is either a whole source file
 * or a narrower scope inside it, and reports the old and new issues through a callback. Execute
 * publishes the item's change and file on the shared task context, then CheckCodeIssues resolves
 * the scope's references and asks each provider in turn for issues. For a ranged check, the fresh
 * issues are merged with the cached ones that lie outside the checked range. Context fields set
 * for a run are cleared in finally blocks. Equality compares descriptors, so a queue can find
 * tasks for the same item.
 */
using System;
using System.Collections.Generic;
using System.Threading;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Common;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StaticAnalysisTools
{
	public class ChangeItemTask : BackgroundTaskBase
	{
		/// <summary>
		/// Key that pairs a provider with an issue range and is used to spot duplicates when
		/// merging; whether two keys match depends on how the base Tuple compares and hashes its
		/// parts.
		/// </summary>
		private class IssueRangeTuple : DevExpress.ZenmeRix.Common.Tuple<CodeIssueProvider, SourceRange>
		{
			public IssueRangeTuple(CodeIssueProvider provider, SourceRange range)
				: base(provider, range) { }
		}

		/// <summary>
		/// Minimal set built on a Dictionary that maps each key to itself. Dictionary.Add throws on
		/// a duplicate key, so callers check Contains first.
		/// </summary>
		private class IssueRangeTupleHashSet
		{
			private Dictionary<IssueRangeTuple, IssueRangeTuple> dict = new Dictionary<IssueRangeTuple, IssueRangeTuple>();

			public void Add(IssueRangeTuple tuple)
			{
				dict.Add(tuple, tuple);
			}

			public bool Contains(IssueRangeTuple tuple)
			{
				return dict.ContainsKey(tuple);
			}
		}

		ChangeDescriptorItem _Descriptor;
		CodeIssueWorkerEnvironment _Environment;
		EventHandler<CodeIssuesCheckedEventArgs> _CheckedHandler;
		/// <summary>
		/// The context is shared with the worker that owns the queue. This task writes the active
		/// descriptor, the file, the resolver, and the calculation and abort flags into it.
		/// </summary>
		IChangeDescriptorItemTaskContext _Context;

		public ChangeItemTask(ChangeDescriptorItem item, IChangeDescriptorItemTaskContext context, CodeIssueWorkerEnvironment environment, EventHandler<CodeIssuesCheckedEventArgs> checkedHandler)
		{
			_Environment = environment;
			_Descriptor = item;
			_CheckedHandler = checkedHandler;
			_Context = context;
		}

		protected override void Execute()
		{
			ProcessItemAsync(_Descriptor);
		}

		/// <summary>
		/// Two tasks are equal when AreSame matches their descriptors. Comparison with any other
		/// kind of object falls back to the base implementation.
		/// </summary>
		public override bool Equals(object obj)
		{
			ChangeItemTask other = obj as ChangeItemTask;
			if (other == null)
				return base.Equals(obj);
			return AreSame(Descriptor, other.Descriptor);
		}

		/// <summary>
		/// Two null descriptors count as the same and exactly one null does not; otherwise
		/// IsEqualTo decides.
		/// </summary>
		static bool AreSame(ChangeDescriptorItem first, ChangeDescriptorItem second)
		{
			if (first == null && second == null)
				return true;
			if (first == null || second == null)
				return false;
			return first.IsEqualTo(second);
		}

		public bool AreSame(ChangeDescriptorItem changeItem)
		{
			return AreSame(Descriptor, changeItem);
		}

		public ChangeDescriptorItem Descriptor
		{
			get
			{
				return _Descriptor;
			}
		}

		/// <summary>
		/// A null item returns before the context is touched. The change, file name and path are
		/// reset to null in finally, so an exception cannot leave them set.
		/// </summary>
		private void ProcessItemAsync(ChangeDescriptorItem item)
		{
			if (item == null)
				return;
			CodeIssuesDiskLog.SendLine(">ProcessItemAsync");
			_Context.ActiveDescriptor = item.Change;
			try
			{
				// An item without a file publishes empty strings, not null, while it runs.
				string activeFile = "";
				string activeFilePath = "";
				if (item.FileNode != null)
				{
					activeFile = item.FileNode.Name;
					activeFilePath = item.FileNode.FilePath;
				}
				_Context.ActiveFile = activeFile;
				_Context.ActiveFilePath = activeFilePath;

				CodeIssuesDiskLog.SendLine("Checking {0}...", activeFile);
				CheckCodeIssues(item);
				CodeIssuesDiskLog.SendLine(" Finished.");
			}
			catch (Exception ex)
			{
				CodeIssuesDiskLog.SendException(ex);
			}
			finally
			{
				_Context.ActiveFile = null;
				_Context.ActiveFilePath = null;
				_Context.ActiveDescriptor = null;
				CodeIssuesDiskLog.SendLine("<ProcessItemAsync");
			}
		}

		/// <summary>
		/// Returns before changing IsChecked when there is no item or file. When the environment
		/// refuses the file, the item is left unchecked and no callback is raised.
		/// </summary>
		private void CheckCodeIssues(ChangeDescriptorItem item)
		{
			if (item == null)
				return;
			SourceFile fileNode = item.FileNode;
			if (fileNode == null)
				return;
			item.IsChecked = false;
			if (!_Environment.CanCheckCodeIssues(fileNode))
				return;
			_Context.CalculationIsActive = true;
			// BeginAnalysis is paired with EndAnalysis in the finally block, and both are used
			// only when the file's document is a TextDocument.
			TextDocument document = fileNode.Document as TextDocument;
			if (document != null)
				document.BeginAnalysis();
			IEnumerable<CodeIssue> oldCodeIssues = null;
			IEnumerable<CodeIssue> newCodeIssues = null;
			// The abort flag is reset before the run, because the provider loop and the steps
			// below read it.
			_Context.IsAborted = false;
			try
			{
				// Cached issues are read before the check so that the callback receives both the
				// previous and the new sets.
				oldCodeIssues = _Environment.GetCachedCodeIssues(fileNode);
				IElement scope = fileNode;
				bool isRange = false;
				// A non-null item scope narrows the check to that element, and isRange later
				// triggers merging with the cached issues.
				if (item.Scope != null)
				{
					scope = item.Scope;
					isRange = true;
				}
				if (isRange)
					CodeIssuesDiskLog.SendLine("Ranged check");
				CodeIssuesDiskLog.SendLine("Resolving scope");
				ScopeResolveResult resolvedScope = ResolveScope(scope);
				// If an abort is flagged during resolution, no provider runs and newCodeIssues
				// stays null; a ranged check then keeps only the surviving old issues.
				if (!_Context.IsAborted)
				{
					newCodeIssues = CheckCodeIssues(resolvedScope, fileNode, scope);
					if (newCodeIssues != null)
					{
						// The list is copied only to get a count for the log.
						List<CodeIssue> issues = new List<CodeIssue>(newCodeIssues);
						CodeIssuesDiskLog.SendLine("Found {0} issues", issues.Count);
					}
				}
				if (isRange)
					newCodeIssues = CombineIssues(scope, oldCodeIssues, newCodeIssues);
			}
			catch (Exception ex)
			{
				// A ThreadAbortException is not logged, and the runtime re-raises it at the end of
				// the catch, so the steps after the finally block do not run in that case.
				if (!(ex is ThreadAbortException))
					CodeIssuesDiskLog.SendException(ex);
			}
			finally
			{
				if (document != null)
					document.EndAnalysis();
				// The item is marked checked even when the check threw.
				item.IsChecked = true;
			}
			_Context.CalculationIsActive = false;
			// The callback receives the abort state as it stood after the check, and the flag is
			// cleared afterwards.
			OnChecked(item, oldCodeIssues, newCodeIssues, _Context.IsAborted);
			_Context.IsAborted = false;
		}

		/// <summary>
		/// The handler is copied to a local before the null test. Exceptions it throws are logged,
		/// except thread aborts.
		/// </summary>
		void OnChecked(ChangeDescriptorItem changeItem, IEnumerable<CodeIssue> oldCodeIssues, IEnumerable<CodeIssue> newCodeIssues, bool wasAborted)
		{
			EventHandler<CodeIssuesCheckedEventArgs> checkedHandler = _CheckedHandler;
			if (checkedHandler == null)
				return;
			try
			{
				CodeIssuesCheckedEventArgs ea = new CodeIssuesCheckedEventArgs(changeItem, oldCodeIssues, newCodeIssues, wasAborted);
				checkedHandler(this, ea);
			}
			catch(Exception ex)
			{
				if(!(ex is ThreadAbortException))
					CodeIssuesDiskLog.SendException(ex);
			}
		}

		/// <summary>
		/// Convenience overloads: a missing resolved scope is passed as null, and a missing scope
		/// defaults to the whole file.
		/// </summary>
		IEnumerable<CodeIssue> CheckCodeIssues(SourceFile fileNode)
		{
			return CheckCodeIssues(null, fileNode);
		}

		IEnumerable<CodeIssue> CheckCodeIssues(ScopeResolveResult resolvedScope, SourceFile fileNode)
		{
			return CheckCodeIssues(resolvedScope, fileNode, null);
		}

		/// <summary>
		/// Returns null when the file or the provider list is null, otherwise a list that may be
		/// empty. One args object is shared by every provider, and its Provider is swapped for each
		/// call.
		/// </summary>
		IEnumerable<CodeIssue> CheckCodeIssues(ScopeResolveResult resolvedScope, SourceFile fileNode, IElement scope)
		{
			if (fileNode == null)
				return null;
			if (scope == null)
				scope = fileNode;
			IEnumerable<CodeIssueProvider> enabledProviders = _Environment.GetEnabledProviders();
			if (enabledProviders == null)
				return null;
			_Context.CalculationIsActive = true;
			List<CodeIssue> codeIssues = new List<CodeIssue>();
			CheckCodeIssuesEventArgs ea = new CheckCodeIssuesEventArgs(null, scope);
			ea.SetResolvedScope(resolvedScope);
			ISuppressionScope suppressionScope = _Environment.GetSuppressionScope(fileNode);
			foreach (CodeIssueProvider provider in enabledProviders)
			{
				IEnumerable<CodeIssue> issues = CheckCodeIssue(ea, fileNode, suppressionScope, provider);
				// The flag is checked after the call, so the results of the provider that was
				// running when an abort was flagged are discarded.
				if (_Context.IsAborted)
					break;
				if (issues != null)
					foreach (CodeIssue issue in issues)
					{
						// An issue is dropped only when both its Range and its HighlightRange are
						// empty.
						if (HasEmptyRanges(issue))
							continue;
						codeIssues.Add(issue);
					}
			}
			return codeIssues;
		}

		/// <summary>
		/// Returns null when the file extension maps to no language, when the provider does not
		/// support or has disabled that language, or when the provider is suppressed for the file.
		/// A provider that throws also yields null, and the loop moves on to the next one.
		/// </summary>
		IEnumerable<CodeIssue> CheckCodeIssue(CheckCodeIssuesEventArgs ea, SourceFile fileNode, ISuppressionScope suppressionScope, CodeIssueProvider provider)
		{
			ea.Provider = provider;
			if (fileNode == null)
				return null;
			try
			{
				string filePath = fileNode.FilePath;
				string fileExtension = System.IO.Path.GetExtension(filePath);
				string language = ParserServices.LanguageService.GetLanguageID(fileExtension);
				if (String.IsNullOrEmpty(language))
					return null;
				if (provider.IsLanguageSupported(language) == false || provider.IsLanguageEnabled(language) == false)
					return null;
				if (IsSuppressed(provider, suppressionScope))
					return null;
				return provider.GetCodeIssues(ea);
			}
			catch(Exception ex)
			{
				if(!(ex is ThreadAbortException))
					CodeIssuesDiskLog.SendException(ex);
				return null;
			}
			finally
			{
				ea.Provider = null;
			}
		}

		/// <summary>
		/// Without an environment, nothing counts as suppressed.
		/// </summary>
		bool IsSuppressed(CodeIssueProvider provider, ISuppressionScope scope)
		{
			return _Environment != null && _Environment.IsSuppressed(provider, scope);
		}

		/// <summary>
		/// A null issue is not treated as empty, so it is kept.
		/// </summary>
		bool HasEmptyRanges(CodeIssue issue)
		{
			if (issue == null)
				return false;
			SourceRange range = issue.Range;
			if (range.IsEmpty)
				return issue.HighlightRange.IsEmpty;
			return false;
		}

		/// <summary>
		/// The resolver is published on the context as ActiveResolver only for the duration of
		/// Resolve. When the language ID is unknown, resolveLib stays true; otherwise it follows
		/// SupportsTypes. Its negation is passed to Resolve.
		/// </summary>
		ScopeResolveResult ResolveScope(IElement scope)
		{
			if (scope == null)
				return null;
			bool resolveLib = true;
			string language = ParserServices.LanguageService.GetLanguageID(scope); ;
			if (!String.IsNullOrEmpty(language))
				resolveLib = ParserServices.LanguageService.SupportsTypes(language);
			DeclarationReferenceFilter filter = new DeclarationReferenceFilter();
			ScopeReferencesFlags flags = ScopeReferencesFlags.ResolveDirectoryReferences;
			_Context.ActiveResolver = new ScopeReferencesResolver(filter, flags);
			try
			{
				return _Context.ActiveResolver.Resolve(scope, true, !resolveLib);
			}
			finally
			{
				_Context.ActiveResolver = null;

			}
		}

		/// <summary>
		/// Kept old issues go into the result first, then the new ones. A null scope returns the
		/// new issues unchanged.
		/// </summary>
		IEnumerable<CodeIssue> CombineIssues(IElement scope, IEnumerable<CodeIssue> oldIssues, IEnumerable<CodeIssue> newIssues)
		{
			if (scope == null)
				return newIssues;
			IssueRangeTupleHashSet issuesRangeSet = new IssueRangeTupleHashSet();
			List<CodeIssue> result = CombineOldIssues(scope, oldIssues, issuesRangeSet);
			CombineNewIssues(result, newIssues, issuesRangeSet);
			return result;
		}

		bool NeedToKeepOldIssue(CodeIssue issue, SourceRange checkedScopeRange)
		{
			SourceRange range = issue.Range;
			if (range == checkedScopeRange)
				return false;
			if (checkedScopeRange.Contains(range.Start))
				return false;
			if (checkedScopeRange.Contains(range.End))
				return false;
			return true;
		}

		List<CodeIssue> CombineOldIssues(IElement scope, IEnumerable<CodeIssue> oldIssues, IssueRangeTupleHashSet hashSet)
		{
			// Only the scope's first range is used as the checked area.
			SourceRange checkedScopeRange = scope.FirstRange;
			List<CodeIssue> result = new List<CodeIssue>();
			foreach (CodeIssue oldIssue in oldIssues)
			{
				bool needToKeep = NeedToKeepOldIssue(oldIssue, checkedScopeRange);
				if (needToKeep)
				{
					// The range is refreshed from the issue's marker before the key is built, so
					// both the key and the kept issue use that range.
					oldIssue.UpdateRangeFromMarker();
					IssueRangeTuple newTuple = new IssueRangeTuple(oldIssue.Provider, oldIssue.Range);
					// When old issues share a provider and range, only the first is kept.
					if (!hashSet.Contains(newTuple))
					{
						result.Add(oldIssue);
						hashSet.Add(newTuple);
					}
				}
			}
			return result;
		}

		/// <summary>
		/// New issues are not added to the set, so duplicates among them all stay. Only a new issue
		/// that matches a kept old one is skipped, and the old one wins.
		/// </summary>
		void CombineNewIssues(List<CodeIssue> result, IEnumerable<CodeIssue> newIssues, IssueRangeTupleHashSet hashSet)
		{
			if (newIssues == null)
				return;
			foreach (CodeIssue newIssue in newIssues)
			{
				IssueRangeTuple newTuple = new IssueRangeTuple(newIssue.Provider, newIssue.Range);
				if (!hashSet.Contains(newTuple))
					result.Add(newIssue);
			}
		}
	}
}
