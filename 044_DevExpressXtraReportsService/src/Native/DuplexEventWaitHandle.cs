/*
 * Two-way handshake between threads: Raise signals the first event and then blocks until a waiter
 * acknowledges through the second. Both events are manual-reset and are never reset here, so once
 * signaled, later Wait calls return at once.
 */
using System;
using System.Threading;

namespace DevExpress.XtraReports.Service.Native {
    class DuplexEventWaitHandle : IDuplexEventWaitHandle {
        readonly EventWaitHandle first = new EventWaitHandle(false, EventResetMode.ManualReset);
        readonly EventWaitHandle second = new EventWaitHandle(false, EventResetMode.ManualReset);

        public void Raise() {
            first.Set();
            // Waits with no timeout, so Raise returns only after some Wait has seen the signal.
            second.WaitOne();
        }

        public bool Wait(TimeSpan timeout) {
            var isSignaled = first.WaitOne(timeout);
            if(isSignaled)
                second.Set();
            return isSignaled;
        }

        public void Dispose() {
            first.Dispose();
            second.Dispose();
        }
    }
}
