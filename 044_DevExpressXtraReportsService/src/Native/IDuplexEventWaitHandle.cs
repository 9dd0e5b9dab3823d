/*
 * Declares a disposable signal with Raise and a timed Wait that returns a bool.
 */
using System;
using DevExpress.Xpf.Printing.Service;

namespace DevExpress.XtraReports.Service.Native {
	public interface IDuplexEventWaitHandle : IDisposable {
		void Raise();
		bool Wait(TimeSpan timeout);
	}
}
