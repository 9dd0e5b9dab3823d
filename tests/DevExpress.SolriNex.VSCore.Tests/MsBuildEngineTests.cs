/*
 * Builds a small C# library project through the engine that Manager returns when the host reports
 * version 9.0. The constructor writes the project file and three sources into a temporary folder.
 * B.cs derives from A but isn't listed in the project, and Broken.cs lacks its closing brace, so
 * the first build fails. The test edits the project's items through the engine and rebuilds in
 * Release. Dispose closes the host and deletes the folder.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using DevExpress.SolriNex.VSCore;
using VisualStudio;
using Xunit;

namespace DevExpress.SolriNex.VSCore.Tests {
	public class MsBuildEngineTests : IDisposable {
		// Mono's engine adds a new item to the last item group that holds that item type, so the project's own
		// items come after the targets import here (Microsoft.Common.targets has a Compile group of its own).
		const string ProjectText = @"<?xml version=""1.0"" encoding=""utf-8""?>
<Project ToolsVersion=""4.0"" DefaultTargets=""Build"" xmlns=""http://schemas.microsoft.com/developer/msbuild/2003"">
  <PropertyGroup>
    <Configuration Condition="" '$(Configuration)' == '' "">Debug</Configuration>
    <OutputType>Library</OutputType>
    <AssemblyName>Lib</AssemblyName>
    <TargetFrameworkVersion>v4.5</TargetFrameworkVersion>
    <OutputPath>bin\$(Configuration)\</OutputPath>
  </PropertyGroup>
  <Import Project=""$(MSBuildBinPath)\Microsoft.CSharp.targets"" />
  <ItemGroup>
    <Reference Include=""System"" />
  </ItemGroup>
  <ItemGroup>
    <Compile Include=""A.cs"" />
    <Compile Include=""Broken.cs"" />
  </ItemGroup>
</Project>
";
		readonly string _Folder = Path.Combine(Path.GetTempPath(), "msbuild-" + Guid.NewGuid().ToString("N"));
		VisualStudioHost _Host;

		public MsBuildEngineTests() {
			Directory.CreateDirectory(_Folder);
			File.WriteAllText(Path.Combine(_Folder, "Lib.csproj"), ProjectText);
			File.WriteAllText(Path.Combine(_Folder, "A.cs"), "public class A { }\n");
			File.WriteAllText(Path.Combine(_Folder, "B.cs"), "public class B : A { }\n");
			File.WriteAllText(Path.Combine(_Folder, "Broken.cs"), "public class Broken {\n");
		}
		public void Dispose() {
			_Host.Close();
			Directory.Delete(_Folder, true);
		}

		[Fact]
		public void ItemsAreAddedAndRemovedAndTheProjectBuilds() {
			// Under Visual Studio 2008 the version's assembly has no engine, and Manager gives the built-in one.
			_Host = new VisualStudioHost(_Folder, "9.0");
			_Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79"));
			_Host.StartupComplete();
			IBuildEngine engine = Manager.BuildEngine;
			Assert.Equal("DevExpress.SolriNex.VSCore.MsBuildEngine", engine.GetType().FullName);
			// A project file that doesn't exist gives null rather than an exception.
			Assert.Null(engine.GetProject(Path.Combine(_Folder, "Missing.csproj")));
			IBuildProject project = engine.GetProject(Path.Combine(_Folder, "Lib.csproj"));
			Dictionary<string, string> release = new Dictionary<string, string> { { "Configuration", "Release" } };
			// Fails because Broken.cs is still compiled.
			Assert.False(engine.BuildProject(project, release, new string[] { "Build" }));

			// AddFileItem is given a name relative to the project, while RemoveFileItem is given
			// the full path.
			engine.AddFileItem(project, "B.cs");
			engine.RemoveFileItem(project, Path.Combine(_Folder, "Broken.cs"));

			Assert.True(engine.BuildProject(project, release, new string[] { "Build" }));
			// Loading from bytes leaves Lib.dll unlocked, so Dispose can delete the folder. B
			// present and Broken absent show that both item edits reached the build.
			Assembly built = Assembly.Load(File.ReadAllBytes(Path.Combine(_Folder, "bin", "Release", "Lib.dll")));
			Assert.NotNull(built.GetType("B"));
			Assert.Null(built.GetType("Broken"));
		}
	}
}
