// Stand-in for the add-in's background task framework: a service owns a worker thread that runs queued tasks in order.
using System;
using System.Collections.Generic;
using System.Threading;

namespace DevExpress.ZenmeRix.Threading {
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

	public class BackgroundTaskThread {
		readonly string _Name;
		readonly Queue<BackgroundTaskBase> _Queue = new Queue<BackgroundTaskBase>();
		readonly object _QueueLock = new object();
		Thread _InnerThread;
		volatile bool _Stopping;

		public BackgroundTaskThread() : this("Background Task Thread") { }
		public BackgroundTaskThread(string name) { _Name = name; }

		public bool IsWorking { get { return _InnerThread != null && _InnerThread.IsAlive; } }
		public int ItemCount { get { lock (_QueueLock) return _Queue.Count; } }
		public void Start() {
			lock (_QueueLock) {
				if (IsWorking) return;
				_Stopping = false;
				_InnerThread = new Thread(Work) { Name = _Name, IsBackground = true };
				_InnerThread.Start();
			}
		}
		/// <summary>Stops the worker after the running task; queued tasks are dropped.</summary>
		public void Stop() {
			Thread thread;
			lock (_QueueLock) {
				_Stopping = true;
				_Queue.Clear();
				Monitor.PulseAll(_QueueLock);
				thread = _InnerThread;
				_InnerThread = null;
			}
			if (thread != null && thread != Thread.CurrentThread)
				thread.Join();
		}
		public void Enqueue(BackgroundTaskBase task) {
			if (task == null) return;
			lock (_QueueLock) {
				_Queue.Enqueue(task);
				Monitor.PulseAll(_QueueLock);
			}
		}
		void Work() {
			while (true) {
				BackgroundTaskBase task;
				lock (_QueueLock) {
					while (_Queue.Count == 0 && !_Stopping)
						Monitor.Wait(_QueueLock);
					if (_Stopping) return;
					task = _Queue.Dequeue();
				}
				try {
					task.Run();
				} catch (Exception e) {
					OnTaskException(task, e);
				}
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
