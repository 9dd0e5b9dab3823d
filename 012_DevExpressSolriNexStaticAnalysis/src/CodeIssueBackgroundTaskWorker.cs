/*
 * Turns change descriptors into one ChangeItemTask per affected item and removes queued work that
 * a newer change supersedes or duplicates. MergeChange looks for a queued change that the new one
 * excludes. It takes that change's items out of the queue and out of the new change, then enqueues
 * the new change's items. RemoveIdenticalItems removes queued tasks whose descriptor equals a
 * given item. Queue edits run under QueueLock.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.SolriNex.Core;
using DevExpress.ZenmeRix.Threading;

namespace DevExpress.SolriNex.StaticAnalysisTools
{
	public class CodeIssueBackgroundTaskWorker : BackgroundTaskWorker
	{
		private CodeIssueWorkerEnvironment _Environment;
		private EventHandler<CodeIssuesCheckedEventArgs> _CheckedHandler;
		public CodeIssueBackgroundTaskWorker(string name, CodeIssueWorkerEnvironment environment, EventHandler<CodeIssuesCheckedEventArgs> checkedHandler)
			: base(name)
		{
			_Environment = environment;
			_CheckedHandler = checkedHandler;
		}

		public void MergeChange(ChangeDescriptor change, IChangeDescriptorItemTaskContext context)
		{
			if (change == null)
				return;
			lock (QueueLock)
			{
				ChangeDescriptor excludedChange = FindFirstExcludedChange(change);
				if (excludedChange == null)
					EnqueueChange(change, context);
				else
				{
					// If the excluded change is the one running now, only its unchecked items are
					// removed and its checked items are added to the new change. Otherwise, all of
					// its items are removed.
					if (context.ActiveDescriptor == excludedChange)
						MergeWithActiveChange(excludedChange, change);
					else
						MergeWithChange(excludedChange, change);
					EnqueueChange(change, context);
				}
			}
		}

		/// <summary>
		/// For an item with no owning change, the first matching queued task stays, the rest are
		/// removed, and containsChangedItem is true when any match exists. For an item that has a
		/// change, every match is removed and the flag stays false.
		/// </summary>
		public void RemoveIdenticalItems(ChangeDescriptorItem changeItem, out bool containsChangedItem)
		{
			containsChangedItem = false;
			if (changeItem == null)
				return;
			lock (QueueLock)
			{
				List<ChangeItemTask> identicalItems = GetIdenticalItems(changeItem);
				if (changeItem.Change == null)
					RemoveItemsExceptFirst(identicalItems, out containsChangedItem);
				else
					RemoveItems(identicalItems);
			}
		}

		void RemoveItems(List<ChangeItemTask> items)
		{
			foreach (ChangeItemTask item in items)
				RemoveItem(item);
		}

		/// <summary>
		/// The flag becomes true as soon as one item exists, including the first one, which is
		/// kept.
		/// </summary>
		void RemoveItemsExceptFirst(IEnumerable<ChangeItemTask> items, out bool containsChangedItem)
		{
			containsChangedItem = false;
			if (items == null)
				return;
			bool first = true;

			foreach (ChangeItemTask item in items)
			{
				containsChangedItem = true;
				if (!first)
					RemoveItem(item);
				first = false;
			}
		}

		List<ChangeItemTask> GetIdenticalItems(ChangeDescriptorItem changeItem)
		{
			if (changeItem == null)
				return null;
			List<ChangeItemTask> idenitacalItems = new List<ChangeItemTask>();
			foreach (BackgroundTaskBase task in Queue)
			{
				ChangeItemTask queueItem = task as ChangeItemTask;
				if (queueItem != null && queueItem.AreSame(changeItem))
					idenitacalItems.Add(queueItem);
			}
			return idenitacalItems;
		}

		void MergeWithActiveChange(ChangeDescriptor excludedChange, ChangeDescriptor change)
		{
			if (excludedChange == null || change == null)
				return;
			IEnumerable<ChangeDescriptorItem> excludedItems = excludedChange.UnCheckedItems;
			RemoveItems(excludedItems);
			change.RemoveIdenticalItems(excludedItems);
			change.AddNewItems(excludedChange.CheckedItems);
		}

		void MergeWithChange(ChangeDescriptor excludedChange, ChangeDescriptor change)
		{
			if (excludedChange == null || change == null)
				return;
			ChangeDescriptorItem[] arrExcludedItems = excludedChange.AffectedItemsArray;
			RemoveItems(arrExcludedItems);
			change.RemoveIdenticalItems(arrExcludedItems);
		}

		void RemoveItems(IEnumerable<ChangeDescriptorItem> items)
		{
			if (items == null)
				return;
			foreach (ChangeDescriptorItem item in items)
				RemoveItem(item);
		}

		/// <summary>
		/// Finds the first queued task whose descriptor is this very instance, using reference
		/// equality rather than IsEqualTo, and removes it. The item is then detached from its
		/// change even when no task was found. Taking QueueLock again is allowed because a C# lock
		/// is re-entrant for the thread that holds it.
		/// </summary>
		void RemoveItem(ChangeDescriptorItem item)
		{
			lock (QueueLock)
			{
				ChangeItemTask changeItem = null;
				foreach (BackgroundTaskBase task in Queue)
				{
					changeItem = task as ChangeItemTask;
					if (changeItem != null && changeItem.Descriptor == item)
						break;
					changeItem = null;
				}
				if (changeItem != null)
					RemoveItem(changeItem);
			}
			ChangeDescriptor change = item.Change;
			if (change != null)
				change.RemoveItem(item);
		}

		void EnqueueChange(ChangeDescriptor change, IChangeDescriptorItemTaskContext context)
		{
			foreach (ChangeDescriptorItem item in change.AffectedItems)
				Enqueue(new ChangeItemTask(item, context, _Environment, _CheckedHandler));
		}

		/// <summary>
		/// Collects the distinct descriptors of queued item tasks in queue order and returns the
		/// change of the first one that the new change excludes. Returns null when the queue is
		/// empty or nothing is excluded.
		/// </summary>
		ChangeDescriptor FindFirstExcludedChange(ChangeDescriptor change)
		{
			if (change == null || Queue.Count == 0)
				return null;
			List<ChangeDescriptorItem> items = new List<ChangeDescriptorItem>();
			foreach (BackgroundTaskBase task in Queue)
			{
				ChangeItemTask changeItem = task as ChangeItemTask;
				if (changeItem != null && !items.Contains(changeItem.Descriptor))
					items.Add(changeItem.Descriptor);
			}

			int count = items.Count;
			for (int i = 0; i < count; i++)
			{
				ChangeDescriptorItem item = items[i];
				if (change.Excludes(item.Change))
					return item.Change;
			}
			return null;
		}
	}
}
