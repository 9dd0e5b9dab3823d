// Stand-in of the shell's solution build manager (IVsSolutionBuildManager): the sinks advised for solution
// updates, told as a build of the solution begins, as each project is built, and as it ends.
using System;
using System.Collections.Generic;
using Microsoft.VisualStudio.Shell.Interop;
using VisualStudio.Automation;

namespace VisualStudio {
	public sealed class SolutionBuildManager : HostObject {
		readonly Dictionary<uint, IVsUpdateSolutionEvents> _Sinks = new Dictionary<uint, IVsUpdateSolutionEvents>();
		uint _LastCookie;

		public SolutionBuildManager() : base(typeof(IVsSolutionBuildManager)) {
		}
		public int AdvisedSinkCount { get { return _Sinks.Count; } }
		/// <summary>The automation model's build events, which hear a build begin and end too.</summary>
		internal BuildEventSource Events { get; set; }
		/// <summary>
		/// A build of the solution as the user starts it: the sinks hear it begin (any may cancel it), then
		/// that it is done, with whether it succeeded.
		/// </summary>
		public bool Build(Func<bool> buildProjects) {
			int cancel = 0;
			foreach (IVsUpdateSolutionEvents sink in new List<IVsUpdateSolutionEvents>(_Sinks.Values))
				sink.UpdateSolution_Begin(ref cancel);
			if (cancel != 0) {
				foreach (IVsUpdateSolutionEvents sink in new List<IVsUpdateSolutionEvents>(_Sinks.Values))
					sink.UpdateSolution_Cancel();
				return false;
			}
			if (Events != null)
				Events.OnBegin();
			bool succeeded = buildProjects();
			if (Events != null)
				Events.OnDone();
			foreach (IVsUpdateSolutionEvents sink in new List<IVsUpdateSolutionEvents>(_Sinks.Values))
				sink.UpdateSolution_Done(succeeded ? 1 : 0, 1, 0);
			return succeeded;
		}
		/// <summary>The user picks another configuration for a project (a hierarchy) or for the solution (none).</summary>
		public void ChangeActiveConfiguration(IVsHierarchy hierarchy) {
			foreach (IVsUpdateSolutionEvents sink in new List<IVsUpdateSolutionEvents>(_Sinks.Values)) {
				IVsUpdateSolutionEvents2 sink2 = sink as IVsUpdateSolutionEvents2;
				if (sink2 != null)
					sink2.OnActiveProjectCfgChange(hierarchy);
			}
		}
		protected override bool Call(string name, object[] args, out object result) {
			result = 0;
			switch (name) {
				case "AdviseUpdateSolutionEvents":
					args[1] = ++_LastCookie;
					_Sinks[_LastCookie] = (IVsUpdateSolutionEvents)args[0];
					return true;
				case "UnadviseUpdateSolutionEvents":
					_Sinks.Remove((uint)args[0]);
					return true;
			}
			return false;
		}
	}
}
