/*
 * Checks that activating another solution configuration in the host reaches EventNexus with the
 * new configuration's name. The solution text declares Debug and Release for Any CPU, and Debug is
 * active after loading.
 */
using System.Collections.Generic;
using DevExpress.SolriNex.Core;
using EnvDTE;
using Xunit;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class ConfigurationTests {
		const string Solution = "Microsoft Visual Studio Solution File, Format Version 11.00\r\nGlobal\r\n" +
			"\tGlobalSection(SolutionConfigurationPlatforms) = preSolution\r\n\t\tDebug|Any CPU = Debug|Any CPU\r\n\t\tRelease|Any CPU = Release|Any CPU\r\n\tEndGlobalSection\r\nEndGlobal\r\n";

		[Fact]
		public void AChangeOfTheSolutionsActiveConfigurationReachesTheCoreWithItsName() {
			using (AddIn addIn = new AddIn("Shop.sln", Solution)) {
				List<string> heard = new List<string>();
				SolutionConfigurationChangedEventHandler changed = delegate(SolutionConfigurationChangedEventArgs ea) { heard.Add(ea.Name); };
				EventNexus.SolutionConfigurationChanged += changed;
				try {
					SolutionBuild build = addIn.Host.DTE.Solution.SolutionBuild;
					Assert.Equal("Debug", build.ActiveConfiguration.Name);

					build.SolutionConfigurations.Item("Release").Activate();
				}
				finally {
					EventNexus.SolutionConfigurationChanged -= changed;
				}
				// Exactly one name is heard: the handler was added after loading, so only the
				// switch to Release reaches it.
				Assert.Equal(new[] { "Release" }, heard);
			}
		}
	}
}
