// Stand-in of the shell's debugger (IVsDebugger) with its internal interface: the current frame, thread and
// stack, and the internal event sinks, told as the debugger breaks at a statement, changes frames, or the user
// sets the next statement.
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.Debugger.Interop;
using Microsoft.VisualStudio.Debugger.Interop.Internal;
using Microsoft.VisualStudio.Shell.Interop;
using VisualStudio.Automation;

namespace VisualStudio {
	public sealed class Debugger : HostObject {
		readonly List<IDebuggerInternalEvents> _Sinks = new List<IDebuggerInternalEvents>();

		public Debugger() : base(typeof(IVsDebugger), typeof(IDebuggerInternal)) {
		}
		public int SinkCount { get { return _Sinks.Count; } }
		/// <summary>The frame, thread and stack the debugger stands at: each a host object named by its value.</summary>
		public void StopAt(string frame, string thread) {
			SetValue("CurrentStackFrame", new DebugObject(typeof(IDebugStackFrame2), frame).Proxy);
			SetValue("CurrentThread", new DebugObject(typeof(IDebugThread2), thread).Proxy);
			SetValue("CurrentStack", new DebugObject(typeof(IEnumDebugFrameInfo2), frame).Proxy);
			foreach (IDebuggerInternalEvents sink in _Sinks.ToArray())
				sink.OnCurrentStatementChange();
			if (Events != null)
				Events.OnBreak();
		}
		/// <summary>The automation model's debugger events, which hear the debugger break too.</summary>
		internal DebuggerEventSource Events { get; set; }
		public void ChangeFrame(string frame) {
			SetValue("CurrentStackFrame", new DebugObject(typeof(IDebugStackFrame2), frame).Proxy);
			foreach (IDebuggerInternalEvents sink in _Sinks.ToArray())
				sink.OnCurrentFrameChange();
		}
		public void SetNextStatement() {
			foreach (IDebuggerInternalEvents sink in _Sinks.ToArray())
				sink.OnSetNextStatement();
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "RegisterInternalEventSink":
					_Sinks.Add((IDebuggerInternalEvents)args[0]);
					return true;
				case "UnregisterInternalEventSink":
					_Sinks.Remove((IDebuggerInternalEvents)args[0]);
					return true;
			}
			return false;
		}
		/// <summary>A frame, thread or stack of the debugger: its name is what ToString gives.</summary>
		public sealed class DebugObject : HostObject {
			readonly string _Name;
			public DebugObject(Type type, string name) : base(type) {
				_Name = name;
			}
			protected override bool Call(string name, object[] args, out object result) {
				result = _Name;
				return name == "ToString";
			}
		}
	}
}
