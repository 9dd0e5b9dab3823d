/*
 * Background service with its own named thread: for each enqueued change descriptor, it passes the
 * descriptor's affected items to the one handler given at construction. Enqueue wraps the change
 * in a task. When that task runs, it reads AffectedItems and raises the handler, logging any
 * exception the handler throws.
 */
using System;
using System.Collections.Generic;
using DevExpress.ZenmeRix.Threading;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.StaticAnalysisTools
{
	public class ChangeQueueWorker : BackgroundTaskService
	{
		class ChangeQueueWorkerThread : BackgroundTaskThread
		{
			public ChangeQueueWorkerThread()
				: base("CodeIssue Change Thread")
			{
			}
		}

		class ChangeQueueWorkerTask : BackgroundTaskBase
		{

			ChangeDescriptor _Descriptor;
			EventHandler<ChangeCheckedEventArgs> _CheckedHandler;

			public ChangeQueueWorkerTask(ChangeDescriptor item, EventHandler<ChangeCheckedEventArgs> handler)
			{
				_Descriptor = item;
				_CheckedHandler = handler;
			}

			protected override void Execute()
			{
				if (_Descriptor == null)
					return;
				IEnumerable<ChangeDescriptorItem> items = _Descriptor.AffectedItems;
				OnChecked(_Descriptor, items);
			}

			/// <summary>
			/// A null item list or a missing handler means no callback is raised.
			/// </summary>
			void OnChecked(ChangeDescriptor change, IEnumerable<ChangeDescriptorItem> items)
			{
				if (items == null)
					return;
				EventHandler<ChangeCheckedEventArgs> checkedHandler = _CheckedHandler;
				if (checkedHandler == null)
					return;
				try
				{
					ChangeCheckedEventArgs ea = new ChangeCheckedEventArgs(change, items);
					checkedHandler(this, ea);
				}
				catch (Exception ex)
				{
					CodeIssuesDiskLog.SendException(ex);
				}
			}
		}

		EventHandler<ChangeCheckedEventArgs> _Handler;

		public ChangeQueueWorker(EventHandler<ChangeCheckedEventArgs> handler)
		{
			_Handler = handler;
		}

		protected override BackgroundTaskThread CreateBackgroundTaskThread()
		{
			return new ChangeQueueWorkerThread();
		}

		/// <summary>
		/// A null change is still queued; its task returns without doing anything when executed.
		/// </summary>
		public void Enqueue(ChangeDescriptor oldMemberChange)
		{
			EnqueueTask(new ChangeQueueWorkerTask(oldMemberChange, _Handler));
		}

	}
}
