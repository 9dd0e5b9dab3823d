// Stand-in for the add-in's background task framework: a service owns a worker thread that runs queued tasks in order.
using System;
using System.Collections.Generic;
using System.Threading;

namespace DevExpress.ZenmeRix.Threading {
	/// <summary>
	/// Runs queued tasks one at a time on a background thread, and also holds a timer, a pair type
	/// and hashtable factories. A service creates and starts a BackgroundTaskThread, whose worker
	/// keeps a list guarded by one lock. Each enqueue inserts under that lock and pulses, while the
	/// thread's loop blocks in Dequeue until a task arrives or stopping is set, then runs the task
	/// and passes any exception to OnTaskException. Stop sets the flag, clears the queue, wakes the
	/// loop and joins the thread unless it is called from that thread, so only the running task
	/// finishes. The service's enqueue calls do nothing before Start or after Stop.
	/// </summary>
	public interface ITaskSyncObject {
		bool WaitOne();
		bool WaitOne(int millisecondsTimeout);
	}

	public abstract class BackgroundTaskBase {
		protected abstract void Execute();
		/// <summary>Runs the task on the worker; Completed follows even when Execute throws.</summary>
		public void Run() {
			try {
				Execute();
			} finally {
				EventHandler completed = Completed;
				if (completed != null)
					completed(this, EventArgs.Empty);
			}
		}
		public event EventHandler Completed;
	}

	/// <summary>A task that only signals that the tasks queued before it are done.</summary>
	public class ThreadSyncTaskObject : BackgroundTaskBase, ITaskSyncObject {
		readonly ManualResetEvent _Done = new ManualResetEvent(false);
		protected override void Execute() { _Done.Set(); }
		public bool WaitOne() { return _Done.WaitOne(); }
		public bool WaitOne(int millisecondsTimeout) { return _Done.WaitOne(millisecondsTimeout); }
	}

	class ActionTask : BackgroundTaskBase {
		readonly Action<int> _Action;
		readonly int _Argument;
		public ActionTask(Action<int> action, int argument) {
			_Action = action;
			_Argument = argument;
		}
		protected override void Execute() { _Action(_Argument); }
	}

	/// <summary>The queue of a task thread: tasks wait here, in order, until the thread runs them.</summary>
	public class BackgroundTaskWorker {
		readonly string _Name;
		readonly List<BackgroundTaskBase> _Queue = new List<BackgroundTaskBase>();
		readonly object _QueueLock = new object();
		public BackgroundTaskWorker(string name) { _Name = name; }
		public string Name { get { return _Name; } }
		protected internal object QueueLock { get { return _QueueLock; } }
		/// <summary>The waiting tasks; read and change it under QueueLock.</summary>
		protected internal List<BackgroundTaskBase> Queue { get { return _Queue; } }
		public int Count { get { lock (_QueueLock) return _Queue.Count; } }
		public void Enqueue(BackgroundTaskBase task) { Insert(-1, task, false); }
		public void EnqueueFirst(BackgroundTaskBase task) { Insert(0, task, false); }
		/// <summary>Queues the task unless an equal one is waiting already.</summary>
		public void EnqueueUnique(BackgroundTaskBase task) { Insert(-1, task, true); }
		/// <summary>Puts the task at the index (at the end for -1), under the queue's lock.</summary>
		void Insert(int index, BackgroundTaskBase task, bool unique) {
			if (task == null) return;
			lock (_QueueLock) {
				if (unique && _Queue.Contains(task)) return;
				_Queue.Insert(index < 0 ? _Queue.Count : index, task);
				Monitor.PulseAll(_QueueLock);
			}
		}
		public void RemoveItem(BackgroundTaskBase task) {
			lock (_QueueLock) _Queue.Remove(task);
		}
		public void Clear() {
			lock (_QueueLock) _Queue.Clear();
		}
		/// <summary>Waits for the next task; none once stopping says so.</summary>
		internal BackgroundTaskBase Dequeue(Func<bool> stopping) {
			lock (_QueueLock) {
				while (_Queue.Count == 0 && !stopping())
					Monitor.Wait(_QueueLock);
				if (stopping()) return null;
				BackgroundTaskBase task = _Queue[0];
				_Queue.RemoveAt(0);
				return task;
			}
		}
		internal void Wake() {
			lock (_QueueLock) Monitor.PulseAll(_QueueLock);
		}
	}
	public class BackgroundTaskThread {
		readonly string _Name;
		readonly object _StartLock = new object();
		BackgroundTaskWorker _Worker;
		Thread _InnerThread;
		volatile bool _Stopping;
		int _Processed;

		public BackgroundTaskThread() : this("Background Task Thread") { }
		public BackgroundTaskThread(string name) { _Name = name; }

		public virtual BackgroundTaskWorker CreateBackgroundTaskWorker(string name) { return new BackgroundTaskWorker(name); }
		/// <summary>The queue, made when the thread first starts or takes a task.</summary>
		public BackgroundTaskWorker Worker { get { return _Worker; } }
		BackgroundTaskWorker EnsureWorker() {
			lock (_StartLock) {
				if (_Worker == null) _Worker = CreateBackgroundTaskWorker(_Name);
				return _Worker;
			}
		}
		public Thread InnerThread { get { return _InnerThread; } }
		public bool IsWorking { get { return _InnerThread != null && _InnerThread.IsAlive; } }
		public int ItemCount { get { return _Worker == null ? 0 : _Worker.Count; } }
		/// <summary>The part of the tasks queued since the queue was last empty that has run (percent).</summary>
		public double ProcessProportion {
			get {
				int waiting = ItemCount;
				int total = _Processed + waiting;
				return total == 0 ? 100 : _Processed * 100.0 / total;
			}
		}
		public void Start() {
			BackgroundTaskWorker worker = EnsureWorker();
			lock (_StartLock) {
				if (IsWorking) return;
				_Stopping = false;
				_InnerThread = new Thread(Work) { Name = _Name, IsBackground = true };
				_InnerThread.Start(worker);
			}
		}
		/// <summary>Stops the worker after the running task; queued tasks are dropped.</summary>
		public void Stop() {
			Thread thread;
			lock (_StartLock) {
				_Stopping = true;
				if (_Worker != null) {
					_Worker.Clear();
					_Worker.Wake();
				}
				thread = _InnerThread;
				_InnerThread = null;
			}
			if (thread != null && thread != Thread.CurrentThread)
				thread.Join();
		}
		public void Enqueue(BackgroundTaskBase task) { EnsureWorker().Enqueue(task); }
		public void EnqueueFirst(BackgroundTaskBase task) { EnsureWorker().EnqueueFirst(task); }
		public void EnqueueUnique(BackgroundTaskBase task) { EnsureWorker().EnqueueUnique(task); }
		void Work(object state) {
			BackgroundTaskWorker worker = (BackgroundTaskWorker)state;
			while (true) {
				BackgroundTaskBase task = worker.Dequeue(() => _Stopping);
				if (task == null) return;
				try {
					task.Run();
				} catch (Exception e) {
					OnTaskException(task, e);
				}
				_Processed = worker.Count == 0 ? 0 : _Processed + 1;
			}
		}
		protected virtual void OnTaskException(BackgroundTaskBase task, Exception e) {
			System.Diagnostics.Trace.WriteLine(_Name + ": " + e);
		}
	}
	public class BackgroundTaskService {
		readonly object _SyncRoot = new object();
		BackgroundTaskThread _Thread;

		protected object SyncRoot { get { return _SyncRoot; } }
		public BackgroundTaskThread Thread { get { return _Thread; } }
		public bool IsActive { get { return _Thread != null; } }
		protected virtual BackgroundTaskThread CreateBackgroundTaskThread() { return new BackgroundTaskThread(); }
		protected virtual void OnStart() { }
		protected virtual void OnStop() { }
		public void Start() {
			lock (_SyncRoot) {
				if (_Thread != null) return;
				_Thread = CreateBackgroundTaskThread();
				_Thread.Start();
				OnStart();
			}
		}
		public void Stop() {
			lock (_SyncRoot) {
				if (_Thread == null) return;
				OnStop();
				_Thread.Stop();
				_Thread = null;
			}
		}
		public void EnqueueTask(BackgroundTaskBase task) {
			if (_Thread != null) _Thread.Enqueue(task);
		}
		/// <summary>Drops the waiting tasks.</summary>
		public void Clear() {
			if (_Thread != null && _Thread.Worker != null) _Thread.Worker.Clear();
		}
		/// <summary>Queues the task before the waiting ones.</summary>
		public void EnqueueFirst(BackgroundTaskBase task) {
			if (_Thread != null) _Thread.EnqueueFirst(task);
		}
		/// <summary>Queues the task unless an equal one waits already.</summary>
		public void EnqueueUniqueTask(BackgroundTaskBase task) {
			if (_Thread != null) _Thread.EnqueueUnique(task);
		}
		public void EnqueueTask(Action<int> action, int argument) {
			EnqueueTask(new ActionTask(action, argument));
		}
		public void EnqueueTasks(IEnumerable<BackgroundTaskBase> tasks) {
			if (tasks == null) return;
			foreach (BackgroundTaskBase task in tasks)
				EnqueueTask(task);
		}
	}
}

namespace DevExpress.ZenmeRix.Win32 {
	/// <summary>Measures elapsed time; Stop gives the seconds since the start.</summary>
	public class HighResolutionTimer {
		readonly System.Diagnostics.Stopwatch _Watch = new System.Diagnostics.Stopwatch();
		public HighResolutionTimer() { }
		public HighResolutionTimer(bool start) {
			if (start) _Watch.Start();
		}
		public static HighResolutionTimer StartNew() {
			HighResolutionTimer timer = new HighResolutionTimer();
			timer._Watch.Start();
			return timer;
		}
		public void Start() { _Watch.Start(); }
		public double Stop() {
			_Watch.Stop();
			return _Watch.Elapsed.TotalSeconds;
		}
	}
}

namespace DevExpress.ZenmeRix.Common {
	[Serializable]
	public class Tuple<T1, T2> {
		public Tuple() { }
		public Tuple(T1 value1, T2 value2) {
			Value1 = value1;
			Value2 = value2;
		}
		public T1 Value1 { get; set; }
		public T2 Value2 { get; set; }
		public override bool Equals(object obj) {
			Tuple<T1, T2> other = obj as Tuple<T1, T2>;
			return other != null && Equals(Value1, other.Value1) && Equals(Value2, other.Value2);
		}
		public override int GetHashCode() {
			return (Value1 == null ? 0 : Value1.GetHashCode()) * 31 ^ (Value2 == null ? 0 : Value2.GetHashCode());
		}
	}
	public static class Tuple {
		public static Tuple<T1, T2> New<T1, T2>(T1 value1, T2 value2) { return new Tuple<T1, T2>(value1, value2); }
	}
}

namespace DevExpress.ZenmeRix.Collections {
	public static class DictionaryFactory {
		public static System.Collections.Hashtable CreateAdaptiveHash() { return new System.Collections.Hashtable(); }
		public static System.Collections.Hashtable CreateAdaptiveHash(System.Collections.IEqualityComparer comparer) { return new System.Collections.Hashtable(comparer); }
		public static System.Collections.Generic.IDictionary<TKey, TValue> CreateAdaptive<TKey, TValue>() { return new System.Collections.Generic.Dictionary<TKey, TValue>(); }
	}
}
