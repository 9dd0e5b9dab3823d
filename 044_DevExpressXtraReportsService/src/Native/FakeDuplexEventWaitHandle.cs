/*
 * No-op handle: Raise returns at once, and Wait reports a signal at once without waiting.
 */
using System;

namespace DevExpress.XtraReports.Service.Native {
    class FakeDuplexEventWaitHandle : IDuplexEventWaitHandle {
        public void Raise() {
        }

        public bool Wait(TimeSpan timeout) {
            return true;
        }

        public void Dispose() {
        }
    }
}
