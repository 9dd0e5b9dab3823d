/*
 * Exposes the Visual Studio automation debugger as a named Service. Every method and property
 * forwards straight to SolriNex.ApplicationObject.Debugger and keeps no state of its own.
 */
namespace DevExpress.SolriNex.Core
{
    using EnvDTE;
    using EnvDTE80;

    public sealed class DebuggerServices : Service
    {

        /// <summary>
        /// Internal, so only this assembly can create the service.
        /// </summary>
        internal DebuggerServices() : base() { }

        protected internal override string Name { get { return "Debugger"; } }

        public void Break()
        {
            // Passes true, so the call returns only after the debugger has entered break mode.
            SolriNex.ApplicationObject.Debugger.Break(true);
        }
        public void Break(bool waitForBreakMode)
        {
            SolriNex.ApplicationObject.Debugger.Break(waitForBreakMode);
        }

        public void DetachAll()
        {
            SolriNex.ApplicationObject.Debugger.DetachAll();
        }

        /// <summary>
        /// Every property reads the debugger live through SolriNex.ApplicationObject on each
        /// access, so values can change between calls.
        /// </summary>
        public dbgDebugMode ActiveMode { get { return SolriNex.ApplicationObject.Debugger.CurrentMode; } }
        public Process ActiveProcess { get { return SolriNex.ApplicationObject.Debugger.CurrentProcess; } }
        public Program ActiveProgram { get { return SolriNex.ApplicationObject.Debugger.CurrentProgram; } }
        public StackFrame ActiveStackFrame { get { return SolriNex.ApplicationObject.Debugger.CurrentStackFrame; } }
        public EnvDTE.Thread ActiveThread { get { return SolriNex.ApplicationObject.Debugger.CurrentThread; } }
        /// <summary>
        /// dbgDebugMode has only design, break and run values, so a single read matches exactly one
        /// of these checks. Each check rereads the mode, though, so two checks in a row can
        /// disagree.
        /// </summary>
        public bool InBreakMode { get { return (ActiveMode == dbgDebugMode.dbgBreakMode); } }
        public bool InDesignMode { get { return (ActiveMode == dbgDebugMode.dbgDesignMode); } }
        public bool InRunMode { get { return (ActiveMode == dbgDebugMode.dbgRunMode); } }
    }
}
