// Stand-in of the shell's activity log (IVsActivityLog): its entries go to the trace.
using System.Diagnostics;
using Microsoft.VisualStudio.Shell.Interop;
using VisualStudio.Automation;

namespace VisualStudio {
	public sealed class ActivityLog : HostObject {
		public ActivityLog() : base(typeof(IVsActivityLog)) {
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			if (!name.StartsWith("LogEntry"))
				return false;
			Trace.WriteLine(string.Join(" ", System.Array.ConvertAll(args, a => a == null ? "" : a.ToString())), "ActivityLog");
			return true;
		}
	}
}
