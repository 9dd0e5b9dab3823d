// Stand-in of the shell's UI thread message queue: what is posted to it runs when the host pumps it.
using System.Collections.Generic;
using System.Threading;

namespace VisualStudio {
	public sealed class UIThread : SynchronizationContext {
		readonly Queue<KeyValuePair<SendOrPostCallback, object>> _Queue = new Queue<KeyValuePair<SendOrPostCallback, object>>();

		public override void Post(SendOrPostCallback callback, object state) {
			lock (_Queue) {
				_Queue.Enqueue(new KeyValuePair<SendOrPostCallback, object>(callback, state));
				Monitor.PulseAll(_Queue);
			}
		}
		public override void Send(SendOrPostCallback callback, object state) {
			callback(state);
		}
		public override SynchronizationContext CreateCopy() {
			return this;
		}
		/// <summary>
		/// Runs what has been posted, including what those callbacks post in turn.
		/// </summary>
		public void DoEvents() {
			while (true) {
				KeyValuePair<SendOrPostCallback, object> item;
				lock (_Queue) {
					if (_Queue.Count == 0)
						return;
					item = _Queue.Dequeue();
				}
				item.Key(item.Value);
			}
		}
		/// <summary>
		/// Waits until something is posted (from another thread) or the timeout passes, then runs the queue.
		/// </summary>
		public bool WaitAndDoEvents(int millisecondsTimeout) {
			lock (_Queue) {
				if (_Queue.Count == 0 && !Monitor.Wait(_Queue, millisecondsTimeout))
					return false;
			}
			DoEvents();
			return true;
		}
	}
}
