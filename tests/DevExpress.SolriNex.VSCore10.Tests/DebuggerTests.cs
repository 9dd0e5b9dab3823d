/*
 * Drives the host's debugger through InternalDebuggerManager and records what a listener hears.
 * Stopping at a statement, changing frame and setting the next statement each reach the listener
 * with the current frame. After Stop, the manager hears nothing more and no sinks remain advised
 * with the debugger.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Debugger;
using DevExpress.SolriNex.VSCore;
using Microsoft.VisualStudio.Shell.Interop;
using Xunit;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class DebuggerTests {
		class Listener : IInteralDebuggerEventLisener {
			public readonly List<string> Heard = new List<string>();
			public void OnCurrentFrameChange(InternalDebuggerProperties properties) { Heard.Add("frame " + properties.StackFrame + " " + properties.Thread); }
			public void OnCurrentStatementChange(InternalDebuggerProperties properties) { Heard.Add("statement " + properties.StackFrame + " " + properties.Thread); }
			public void OnSetNextStatement(InternalDebuggerProperties properties) { Heard.Add("next " + properties.StackFrame); }
		}

		[Fact]
		public void TheDebuggerHookHearsTheFrameAndStatementUntilItStops() {
			using (AddIn addIn = new AddIn()) {
				InternalDebuggerManager manager = Manager.InternalDebuggerManager;
				Listener listener = new Listener();
				// Start hooks the manager into the host debugger's proxy and routes its events to
				// the listener.
				manager.Start((IVsDebugger)addIn.Host.Debugger.Proxy, listener);
				Assert.True(manager.IsInternalDebugger());

				addIn.Host.Debugger.StopAt("Main", "Main Thread");
				addIn.Host.Debugger.ChangeFrame("Run");
				addIn.Host.DTE.ExecuteCommand("Debug.SetNextStatement", "");
				manager.Stop();
				// This stop happens after Stop, so it must not appear in Heard.
				addIn.Host.Debugger.StopAt("Other", "Main Thread");

				Assert.Equal(new[] { "statement Main Main Thread", "frame Run Main Thread", "next Run" }, listener.Heard);
				Assert.Equal(0, addIn.Host.Debugger.SinkCount);
			}
		}
	}
}
