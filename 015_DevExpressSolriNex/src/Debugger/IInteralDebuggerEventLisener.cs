namespace DevExpress.SolriNex.Debugger {
	/// <summary>
	/// Hears the debugger events that an InternalDebuggerManager reports.
	/// </summary>
	public interface IInteralDebuggerEventLisener {
	}
}
