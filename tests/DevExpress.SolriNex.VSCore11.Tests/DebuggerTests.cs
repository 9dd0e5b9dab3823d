/*
 * Starts the internal debugger manager on the host's debugger with a listener that counts
 * set-next-statement events. It runs Debug.SetNextStatement once before Stop and once after, and
 * expects exactly one event, so Stop detaches the listener.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Debugger;
using DevExpress.SolriNex.VSCore;
using Microsoft.VisualStudio.Shell.Interop;
using Xunit;

namespace DevExpress.SolriNex.VSCore11.Tests {
	public class DebuggerTests {
		class Listener : IInteralDebuggerEventLisener {
			public int NextStatements;
			public void OnCurrentFrameChange(InternalDebuggerProperties properties) { }
			public void OnCurrentStatementChange(InternalDebuggerProperties properties) { }
			public void OnSetNextStatement(InternalDebuggerProperties properties) { NextStatements++; }
		}

		[Fact]
		public void TheUsersSetNextStatementCommandReachesTheHookUntilItStops() {
			using (AddIn addIn = new AddIn()) {
				InternalDebuggerManager manager = Manager.InternalDebuggerManager;
				Listener listener = new Listener();
				manager.Start((IVsDebugger)addIn.Host.Debugger.Proxy, listener);
				// Starting the hook alone does not make the manager report itself as the internal
				// debugger.
				Assert.False(manager.IsInternalDebugger());

				addIn.Host.DTE.ExecuteCommand("Debug.SetNextStatement", "");
				manager.Stop();
				addIn.Host.DTE.ExecuteCommand("Debug.SetNextStatement", "");

				// Only the command run before Stop counts; had Stop not unhooked the listener this
				// would be 2.
				Assert.Equal(1, listener.NextStatements);
			}
		}
	}
}
