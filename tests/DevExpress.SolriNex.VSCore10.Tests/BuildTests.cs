/*
 * Exercises the build paths of the 10.0 host. One test has Manager's MSBuild 4 engine build a
 * project whose items are edited between builds. The other checks that solution build events are
 * relayed to EventNexus in order. Each test owns an AddIn, which creates and deletes its own
 * folder.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.VSCore;
using Xunit;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class BuildTests {
		/// <summary>
		/// Unlike the 9.0 engine's project, this one imports the targets last, after the project's
		/// own items.
		/// </summary>
		const string ProjectText = @"<?xml version=""1.0"" encoding=""utf-8""?>
<Project ToolsVersion=""4.0"" DefaultTargets=""Build"" xmlns=""http://schemas.microsoft.com/developer/msbuild/2003"">
  <PropertyGroup>
    <Configuration Condition="" '$(Configuration)' == '' "">Debug</Configuration>
    <OutputType>Library</OutputType>
    <AssemblyName>Lib</AssemblyName>
    <TargetFrameworkVersion>v4.5</TargetFrameworkVersion>
    <OutputPath>bin\$(Configuration)\</OutputPath>
  </PropertyGroup>
  <ItemGroup>
    <Reference Include=""System"" />
  </ItemGroup>
  <ItemGroup>
    <Compile Include=""A.cs"" />
    <Compile Include=""Broken.cs"" />
  </ItemGroup>
  <Import Project=""$(MSBuildToolsPath)\Microsoft.CSharp.targets"" />
</Project>
";

		[Fact]
		public void TheMsBuild4EngineAddsAndRemovesItemsAndBuildsTheProject() {
			// The host process names its MSBuild, whose folder holds the toolset (see the project file).
			Environment.SetEnvironmentVariable("MSBUILD_EXE_PATH", Path.Combine(Path.GetDirectoryName(typeof(BuildTests).Assembly.Location), "MSBuild", "MSBuild.exe"));
			using (AddIn addIn = new AddIn("Lib.csproj", ProjectText, "A.cs", "public class A { }\n", "B.cs", "public class B : A { }\n", "Broken.cs", "public class Broken {\n")) {
				IBuildEngine engine = Manager.BuildEngine;
				Assert.Equal("MsBuildEngine10", engine.GetType().Name);
				IBuildProject project = engine.GetProject(addIn.PathOf("Lib.csproj"));
				// An empty property set builds the default Debug configuration, which fails on
				// Broken.cs.
				Assert.False(engine.BuildProject(project, new Dictionary<string, string>(), new string[] { "Build" }));

				engine.AddFileItem(project, "B.cs");
				engine.RemoveFileItem(project, addIn.PathOf("Broken.cs"));

				// MSBuild's build manager keeps the instance it built for a project and its properties, so the
				// edited project is built in another configuration.
				Dictionary<string, string> release = new Dictionary<string, string> { { "Configuration", "Release" } };
				Assert.True(engine.BuildProject(project, release, new string[] { "Build" }));
				// Loaded from bytes, so the file isn't locked when AddIn deletes the folder.
				Assembly built = Assembly.Load(File.ReadAllBytes(addIn.PathOf(Path.Combine("bin", "Release", "Lib.dll"))));
				Assert.NotNull(built.GetType("B"));
				Assert.Null(built.GetType("Broken"));
			}
		}

		[Fact]
		public void ASolutionBuildIsToldToTheCoreAsItStartsAndEnds() {
			using (AddIn addIn = new AddIn()) {
				List<string> heard = new List<string>();
				SolutionBuildStartingEventHandler starting = delegate { heard.Add("starting"); };
				SolutionBuildDoneEventHandler done = delegate { heard.Add("done"); };
				// The handlers go on static events, so the finally block removes them before later
				// tests run.
				EventNexus.SolutionBuildStarting += starting;
				EventNexus.SolutionBuildDone += done;
				try {
					// The callback stands in place of the build work and reports failure; both
					// events are still heard around it, in order.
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
