/*
 * Runs the New Plug-in menu item in a solution with one project, then checks that the new PlugIn1
 * project sits beside it and that its generated source compiles. The references come from the
 * project file's HintPath elements, and one of them must be the core assembly. They are passed to
 * a Roslyn compilation together with the assemblies of object and Form.
 */
using System.IO;
using System.Linq;
using System.Xml.Linq;
using Microsoft.CodeAnalysis;
using Microsoft.CodeAnalysis.CSharp;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.SolriNex.Core.Tests {
	public class NewPlugInTests {
		[Fact]
		public void TheMenusNewPlugInAddsAPlugInProjectWhoseCodeCompilesAgainstTheAssembliesItReferences() {
			using (AddIn addIn = new AddIn("App/App.csproj", "<Project Sdk=\"Microsoft.NET.Sdk\" />", "App/Program.cs", "class Program { }\n")) {
				addIn.Host.DTE.HostCommandBars.Find("MenuBar").FindControl("&New Plug-in...").Execute();

				EnvDTE.Project project = Facade.Solution.FindEnvDTEProject("PlugIn1");
				Assert.Equal(addIn.PathOf("PlugIn1/PlugIn1.csproj"), project.FullName);
				string[] references = XDocument.Load(project.FullName).Descendants("HintPath").Select(hint => hint.Value).ToArray();
				Assert.Contains(references, path => Path.GetFileName(path) == "DevExpress.SolriNex.Core.dll");
				CSharpCompilation compilation = CSharpCompilation.Create("PlugIn1",
					new[] { CSharpSyntaxTree.ParseText(File.ReadAllText(addIn.PathOf("PlugIn1/PlugIn1.cs"))) },
					references.Concat(new[] { typeof(object).Assembly.Location, typeof(System.Windows.Forms.Form).Assembly.Location }).Select(path => MetadataReference.CreateFromFile(path)),
					new CSharpCompilationOptions(OutputKind.DynamicallyLinkedLibrary));
				// Only errors fail the test; warnings in the generated code are allowed.
				Assert.Empty(compilation.GetDiagnostics().Where(d => d.Severity == DiagnosticSeverity.Error));
			}
		}
	}
}
