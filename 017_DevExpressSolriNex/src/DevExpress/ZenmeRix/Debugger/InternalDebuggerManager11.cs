/*
 * Reports itself as not the internal debugger. Between Start and Stop it watches executed commands
 * and tells the listener whenever Debug.SetNextStatement runs, passing properties built from four
 * nulls.
 */
using Microsoft.VisualStudio.Debugger.Interop;
using Microsoft.VisualStudio.Shell.Interop;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.Debugger;
using EnvDTE;


namespace DevExpress.ZenmeRix.Debugger {
	public class InternalDebuggerManager11 : DevExpress.SolriNex.Debugger.InternalDebuggerManager
    {
        private IInteralDebuggerEventLisener _Listener;

        public override bool IsInternalDebugger()
        {
            return false;
        }
        public override void Start(IVsDebugger debugger, IInteralDebuggerEventLisener listener)
        {
            EventNexus.CommandExecuted += EventNexus_CommandExecuted;
            _Listener = listener;
        }

        void EventNexus_CommandExecuted(CommandExecutedEventArgs ea) {
            if (ea == null || string.IsNullOrEmpty(ea.CommandName))
                return;

            // The comparison is case-sensitive, so only the exact command name triggers the
            // notification.
            if (string.Compare(ea.CommandName, "Debug.SetNextStatement") != 0)
                return;

            if (_Listener != null)
                _Listener.OnSetNextStatement(new InternalDebuggerProperties(null, null, null, null));
        }

        public override void Stop()
        {
            // Unsubscribing before the listener is cleared stops later commands from reaching the
            // handler.
            EventNexus.CommandExecuted -= EventNexus_CommandExecuted;
            _Listener = null;
        }
    }
}
