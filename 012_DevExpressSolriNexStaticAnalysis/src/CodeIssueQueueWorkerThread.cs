/*
 * Named background thread whose worker is a CodeIssueBackgroundTaskWorker built with the
 * environment and handler given here. MergeChange and RemoveIdenticalItems forward to that worker
 * and do nothing while no worker exists.
 */
using System;
using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StaticAnalysisTools
{
	public class CodeIssueQueueWorkerThread : BackgroundTaskThread
	{
	
		private CodeIssueWorkerEnvironment _Environment;
		private EventHandler<CodeIssuesCheckedEventArgs> _CheckedHandler;

		public CodeIssueQueueWorkerThread(CodeIssueWorkerEnvironment environment, EventHandler<CodeIssuesCheckedEventArgs> checkedHandler)
			: base("SolriNex CodeIssue Thread")
		{
			_Environment = environment;
			_CheckedHandler = checkedHandler;
		}

		public override BackgroundTaskWorker CreateBackgroundTaskWorker(string name)
		{
			return new CodeIssueBackgroundTaskWorker(name, _Environment, _CheckedHandler);
		}

		public void MergeChange(ChangeDescriptor change, IChangeDescriptorItemTaskContext context)
		{
			if (change == null || Worker == null)
				return;
			// The cast assumes Worker was created by CreateBackgroundTaskWorker above; a worker of
			// any other type makes the cast throw.
			CodeIssueBackgroundTaskWorker worker = (CodeIssueBackgroundTaskWorker)(object)Worker;
			worker.MergeChange(change, context);
		}

		public void RemoveIdenticalItems(ChangeDescriptorItem item, out bool containsChangedItem)
		{
			// With no worker, the flag is reported as false.
			containsChangedItem = false;
			if (Worker == null)
				return;
			CodeIssueBackgroundTaskWorker worker = (CodeIssueBackgroundTaskWorker)(object)Worker;
			worker.RemoveIdenticalItems(item, out containsChangedItem);
		}
	}
}
