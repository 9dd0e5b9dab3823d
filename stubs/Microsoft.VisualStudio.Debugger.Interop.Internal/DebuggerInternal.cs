// Stand-in of the debugger's internal interfaces: the current frame, thread and stack of the debugger, and the
// sink of its internal events, as 016's debugger hook uses them.
using Microsoft.VisualStudio.Debugger.Interop;

namespace Microsoft.VisualStudio.Debugger.Interop.Internal {
	public interface IDebuggerInternal {
		IDebugStackFrame2 CurrentStackFrame { get; }
		IDebugThread2 CurrentThread { get; }
		IEnumDebugFrameInfo2 CurrentStack { get; }
		int RegisterInternalEventSink(IDebuggerInternalEvents pEvents);
		int UnregisterInternalEventSink(IDebuggerInternalEvents pEvents);
	}
	public interface IDebuggerInternalEvents {
		int OnSessionCreate(IDebugSession2 pSession);
		int OnSessionDestroy(IDebugSession2 pSession);
		int OnProcessRegister(IDebugCoreServer2 pServer, IDebugProcess2 pProcess);
		int OnProcessDeregister(IDebugCoreServer2 pServer, IDebugProcess2 pProcess);
		int OnProcessCreate(IDebugProcess2 pProcess);
		int OnProcessDestroy(IDebugProcess2 pProcess);
		int OnThreadCreate(IDebugThread2 pThread);
		int OnThreadDestroy(IDebugThread2 pThread);
		int OnCurrentProcessChange();
		int OnCurrentProgramChange();
		int OnCurrentThreadChange();
		int OnCurrentFrameChange();
		int OnCurrentStatementChange();
		int OnModeChange(uint NewDebugMode);
		int OnEnterRunMode();
		int OnShellModeChange(uint NewShellMode);
		int OnTimeContextChange();
		int OnSetNextStatement();
	}
}
