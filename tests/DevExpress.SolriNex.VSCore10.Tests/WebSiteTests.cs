/*
 * Builds a library project and a web site whose Bin holds a freshly compiled Helper.dll, then
 * references the library from the site. It checks what the web project manager reports. The site
 * counts as a web project and lists Lib.dll before Helper.dll. The reference map ties Lib.dll to
 * the library project and Helper.dll to an empty string.
 */
using System.IO;
using DevExpress.SolriNex.VSCore;
using DevExpress.ZenmeRix.WebProjectInfo;
using VisualStudio;
using Xunit;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class WebSiteTests {
		/// <summary>
		/// A minimal MSBuild project that compiles A.cs; the test later finds it in the solution
		/// under the name Lib.
		/// </summary>
		const string LibProject = "<Project ToolsVersion=\"4.0\" xmlns=\"http://schemas.microsoft.com/developer/msbuild/2003\">\n  <ItemGroup>\n    <Compile Include=\"A.cs\" />\n  </ItemGroup>\n</Project>\n";

		[Fact]
		public void AWebSitesReferencesAreItsBinAssembliesAndTheProjectsItReferences() {
			using (AddIn addIn = new AddIn("Lib.csproj", LibProject, "A.cs", "public class A { }\n")) {
				string bin = addIn.PathOf(Path.Combine("Site", "Bin"));
				Directory.CreateDirectory(bin);
				// Helper.dll is compiled straight into Bin with no references, so the site has it
				// without any project behind it.
				System.CodeDom.Compiler.CompilerResults compiled = new Microsoft.CSharp.CSharpCodeProvider().CompileAssemblyFromSource(
					new System.CodeDom.Compiler.CompilerParameters(new string[0], Path.Combine(bin, "Helper.dll")), "public class Helper { }\n");
				Assert.Empty(compiled.Errors);
				EnvDTE.Project lib = addIn.Host.DTE.Solution.Item("Lib");
				WebSite site = addIn.Host.OpenWebSite(addIn.PathOf("Site"));
				site.AddProjectReference(lib);
				WebProjectManager manager = Manager.WebProject;

				WebProjectInfo info = manager.CreateProjectInfo(site.Project);

				Assert.True(manager.IsWebProject(site.Project));
				// The project reference is expected as a path in the site's Bin, listed ahead of
				// the assembly that was already there.
				Assert.Equal(new[] { Path.Combine(bin, "Lib.dll"), Path.Combine(bin, "Helper.dll") }, info.AssemblyReferences);
				Assert.Equal(lib.FullName, info.GetReferences()[Path.Combine(bin, "Lib.dll")]);
				// An assembly that came from no project maps to an empty string, not to null.
				Assert.Equal(string.Empty, info.GetReferences()[Path.Combine(bin, "Helper.dll")]);
				Assert.Equal(new[] { "Lib", "Helper" }, System.Array.ConvertAll(info.GetAssemblyReferences(), r => r.Name));
			}
		}
	}
}
