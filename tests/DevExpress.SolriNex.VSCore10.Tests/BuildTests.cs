using System;
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using Xunit;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class BuildTests {
		[Fact]
		public void ASolutionBuildIsToldToTheCoreAsItStartsAndEnds() {
			using (AddIn addIn = new AddIn()) {
				List<string> heard = new List<string>();
				SolutionBuildStartingEventHandler starting = delegate { heard.Add("starting"); };
				SolutionBuildDoneEventHandler done = delegate { heard.Add("done"); };
				EventNexus.SolutionBuildStarting += starting;
				EventNexus.SolutionBuildDone += done;
				try {
					addIn.Host.SolutionBuildManager.Build(() => { heard.Add("build"); return false; });
				}
				finally {
					EventNexus.SolutionBuildStarting -= starting;
					EventNexus.SolutionBuildDone -= done;
				}
				Assert.Equal(new[] { "starting", "build", "done" }, heard);
			}
		}
	}
}
