namespace DevExpress.SolriNex.Debugger {
	/// <summary>
	/// Hears the debugger events that an InternalDebuggerManager reports.
	/// </summary>
	public interface IInteralDebuggerEventLisener {
		void OnCurrentFrameChange(InternalDebuggerProperties properties);
		void OnCurrentStatementChange(InternalDebuggerProperties properties);
		void OnSetNextStatement(InternalDebuggerProperties properties);
	}
}
