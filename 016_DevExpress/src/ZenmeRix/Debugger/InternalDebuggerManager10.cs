/*
 * Connects the Visual Studio debugger's internal event interface to a listener in this program.
 * Start casts the debugger to IDebuggerInternal and, when that succeeds, registers this object as
 * an event sink; Stop unregisters it and drops both references. Only frame changes, statement
 * changes and set-next-statement are passed on, each with a snapshot of the current stack frame,
 * thread and stack. All other events just return S_OK.
 */
using DevExpress.SolriNex.Debugger;
using Microsoft.VisualStudio;
using Microsoft.VisualStudio.Debugger.Interop.Internal;
using Microsoft.VisualStudio.Shell.Interop;

namespace DevExpress.ZenmeRix.Debugger {
	public class InternalDebuggerManager10 : InternalDebuggerManager, IDebuggerInternalEvents {
		private IDebuggerInternal _Debugger;
		private IInteralDebuggerEventLisener _Listener;

		/// <summary>
		/// True only between a Start whose debugger supports the internal interface and the next
		/// Stop.
		/// </summary>
		public override bool IsInternalDebugger() {
			return _Debugger != null;
		}

		public override void Start(IVsDebugger debugger, IInteralDebuggerEventLisener listener) {
			_Debugger = debugger as IDebuggerInternal;
			if (_Debugger != null)
				_Debugger.RegisterInternalEventSink(this);
			// The listener is kept even when the cast fails, but events arrive only after a
			// registration, so it is not called in that case.
			_Listener = listener;
		}

		/// <summary>
		/// Unregistering first means no further callbacks reach this object once the references are
		/// cleared. Events that still arrive see null fields and do nothing.
		/// </summary>
		public override void Stop() {
			if (_Debugger != null) {
				_Debugger.UnregisterInternalEventSink(this);
				_Debugger = null;
			}
			_Listener = null;
		}

		#region IDebuggerInternalEvents implementation
		/// <summary>
		/// Forwards only when started with a listener. Frame, thread and stack are read from the
		/// debugger at the moment of the event, and the second argument is always null.
		/// </summary>
		public int OnCurrentFrameChange() {
			if ((_Debugger != null) && (_Listener != null))
				_Listener.OnCurrentFrameChange(new InternalDebuggerProperties(_Debugger.CurrentStackFrame, null, _Debugger.CurrentThread, _Debugger.CurrentStack));
			return VSConstants.S_OK;
		}

		/// <summary>
		/// Returning S_OK for ignored events acknowledges them to the debugger without any action.
		/// </summary>
		public int OnCurrentProcessChange() {
			return VSConstants.S_OK;
		}

		public int OnCurrentProgramChange() {
			return VSConstants.S_OK;
		}

		public int OnCurrentStatementChange() {
			if ((_Debugger != null) && (_Listener != null))
				_Listener.OnCurrentStatementChange(new InternalDebuggerProperties(_Debugger.CurrentStackFrame, null, _Debugger.CurrentThread, _Debugger.CurrentStack));
			return VSConstants.S_OK;
		}

		public int OnCurrentThreadChange() {
			return VSConstants.S_OK;
		}

		public int OnEnterRunMode() {
			return VSConstants.S_OK;
		}

		public int OnModeChange(uint NewDebugMode) {
			return VSConstants.S_OK;
		}

		public int OnProcessCreate(Microsoft.VisualStudio.Debugger.Interop.IDebugProcess2 pProcess) {
			return VSConstants.S_OK;
		}

		public int OnProcessDeregister(Microsoft.VisualStudio.Debugger.Interop.IDebugCoreServer2 pServer, Microsoft.VisualStudio.Debugger.Interop.IDebugProcess2 pProcess) {
			return VSConstants.S_OK;
		}

		public int OnProcessDestroy(Microsoft.VisualStudio.Debugger.Interop.IDebugProcess2 pProcess) {
			return VSConstants.S_OK;
		}

		public int OnProcessRegister(Microsoft.VisualStudio.Debugger.Interop.IDebugCoreServer2 pServer, Microsoft.VisualStudio.Debugger.Interop.IDebugProcess2 pProcess) {
			return VSConstants.S_OK;
		}

		public int OnSessionCreate(Microsoft.VisualStudio.Debugger.Interop.IDebugSession2 pSession) {
			return VSConstants.S_OK;
		}

		public int OnSessionDestroy(Microsoft.VisualStudio.Debugger.Interop.IDebugSession2 pSession) {
			return VSConstants.S_OK;
		}

		public int OnSetNextStatement() {
			if ((_Debugger != null) && (_Listener != null))
				_Listener.OnSetNextStatement(new InternalDebuggerProperties(_Debugger.CurrentStackFrame, null, _Debugger.CurrentThread, _Debugger.CurrentStack));
			return VSConstants.S_OK;
		}

		public int OnShellModeChange(uint NewShellMode) {
			return VSConstants.S_OK;
		}

		public int OnThreadCreate(Microsoft.VisualStudio.Debugger.Interop.IDebugThread2 pThread) {
			return VSConstants.S_OK;
		}

		public int OnThreadDestroy(Microsoft.VisualStudio.Debugger.Interop.IDebugThread2 pThread) {
			return VSConstants.S_OK;
		}

		public int OnTimeContextChange() {
			return VSConstants.S_OK;
		}
		#endregion
	}
}
