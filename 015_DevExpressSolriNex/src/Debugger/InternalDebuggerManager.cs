/*
 * Holds a read-only bundle of Visual Studio debugger interop objects: a stack frame, a process, a
 * thread and a call-stack enumerator. It also declares an abstract manager contract: start against
 * an IVsDebugger with an IInteralDebuggerEventLisener, stop, and report whether the debugger is
 * internal.
 */
namespace DevExpress.SolriNex.Debugger
{
    using EnvDTE;
    using Microsoft.VisualStudio.Shell;
    using Microsoft.VisualStudio.Shell.Interop;
    using Microsoft.VisualStudio.Debugger.Interop;

    /// <summary>
    /// Each reference is fixed by the constructor, which accepts nulls without checking, and has
    /// only a getter, so the bundle cannot be changed after it is built.
    /// </summary>
    public class InternalDebuggerProperties
    {
        private IDebugStackFrame2 _StackFrame;
        private IDebugProcess2 _Process;
        private IDebugThread2 _Thread;
        private IEnumDebugFrameInfo2 _CallStack;
        public InternalDebuggerProperties(IDebugStackFrame2 stackFrame, IDebugProcess2 process, IDebugThread2 thread, IEnumDebugFrameInfo2 callStack)
        {
            _StackFrame = stackFrame;
            _Process = process;
            _Thread = thread;
            _CallStack = callStack;
        }

        public IDebugStackFrame2 StackFrame
        {
            get
            {
                return _StackFrame;
            }
        }
        public IDebugProcess2 Process
        {
            get
            {
                return _Process;
            }
        }
        public IDebugThread2 Thread
        {
            get
            {
                return _Thread;
            }
        }
        public IEnumDebugFrameInfo2 CallStack
        {
            get
            {
                return _CallStack;
            }
        }
    }
    
    /// <summary>
    /// Subclasses decide what Start hooks up and what Stop undoes; this type adds no state or
    /// ordering checks of its own.
    /// </summary>
    public abstract class InternalDebuggerManager
    {
        public abstract void Start(IVsDebugger debugger, IInteralDebuggerEventLisener listener);
        public abstract void Stop();
        public abstract bool IsInternalDebugger();
    }
}
