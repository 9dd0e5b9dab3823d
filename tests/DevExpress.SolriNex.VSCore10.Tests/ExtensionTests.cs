/*
 * Lays out extension folders, each holding a vsixmanifest, and starts the add-in over them to
 * check what it derives. Product install paths and auto-load contexts come from each extension's
 * package config. Installed and enabled state are checked by id. Plug-in paths come from
 * extensions whose assembly exports the plug-in folder part through MEF. Dispose deletes the whole
 * extensions folder after each test.
 */
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.VSCore;
using Xunit;

namespace DevExpress.SolriNex.VSCore10.Tests {
	public class ExtensionTests : IDisposable {
		const string ContextA = "{11111111-2222-3333-4444-555555555555}", ContextB = "{66666666-7777-8888-9999-000000000000}";
		readonly string _Extensions = Path.Combine(Path.GetTempPath(), "extensions-" + Guid.NewGuid().ToString("N"));

		/// <summary>
		/// Writes a manifest with the given identity into a new subfolder and returns that
		/// subfolder's path.
		/// </summary>
		string Install(string folder, string id, string name, string author, string version) {
			string path = Path.Combine(_Extensions, folder);
			Directory.CreateDirectory(path);
			File.WriteAllText(Path.Combine(path, "extension.vsixmanifest"), string.Format(
				"<?xml version=\"1.0\" encoding=\"utf-8\"?>\n<Vsix Version=\"1.0.0\" xmlns=\"http://schemas.microsoft.com/developer/vsx-schema/2010\">\n  <Identifier Id=\"{0}\">\n    <Name>{1}</Name>\n    <Author>{2}</Author>\n    <Version>{3}</Version>\n  </Identifier>\n</Vsix>\n",
				id, name, author, version));
			return path;
		}
		public void Dispose() {
			Directory.Delete(_Extensions, true);
		}

		[Fact]
		public void TheProductsPathsAndLoadContextsComeFromTheirEnabledExtensions() {
			string zenmeRix = Install("ZenmeRix", "DevExpress.ZenmeRix.10", "ZenmeRix", "DevExpress", "12.1.5");
			string solriNex = Install("SolriNex", "DevExpress.SolriNex.10", "SolriNex", "DevExpress", "12.1.5");
			string tool = Install("Tool", "Other.Tool", "Tool", "Someone", "1.0");
			// A file named disabled leaves the tool installed but not enabled.
			File.WriteAllText(Path.Combine(tool, "disabled"), "");
			PackageConfig.Serialize(new PackageConfig { ProductName = "ZenmeRix", AutoLoadContexts = new List<string> { ContextA } }, zenmeRix);
			PackageConfig.Serialize(new PackageConfig { ProductName = "SolriNex", AutoLoadContexts = new List<string> { ContextB, ContextA } }, solriNex);

			using (AddIn addIn = AddIn.WithExtensions(_Extensions)) {
				Assert.Equal(zenmeRix, ZenmeRixPaths.GetInstance().GetInstallPath("ZenmeRix"));
				// Contexts are merged without duplicates: A from both configs plus B gives two.
				// They are sorted because their order isn't asserted.
				Assert.Equal(new[] { ContextA, ContextB }, SortedContexts());
				IExtensionManager extensions = Manager.ExtensionManager;
				// The three-argument form also matches name and author, while the one-argument
				// form matches the id alone.
				Assert.True(extensions.IsExtensionInstalled("SolriNex", "DevExpress.SolriNex.10", "DevExpress"));
				Assert.True(extensions.IsExtensionInstalled("Other.Tool"));
				Assert.False(extensions.IsExtensionEnabled("Other.Tool"));
				// An unknown id is reported as not enabled, without an exception.
				Assert.False(extensions.IsExtensionEnabled("Missing.Tool"));
			}
		}
		/// <summary>An extension's assembly whose part names its folder as one of plug-ins (a MEF export).</summary>
		static void CompileExtension(string path) {
			// References MEF and the assembly holding IVsixPluginExtension, and writes the
			// compiled assembly to path.
			System.CodeDom.Compiler.CompilerParameters parameters = new System.CodeDom.Compiler.CompilerParameters(
				new[] { "System.ComponentModel.Composition.dll", typeof(IVsixPluginExtension).Assembly.Location }, path);
			System.CodeDom.Compiler.CompilerResults results = new Microsoft.CSharp.CSharpCodeProvider().CompileAssemblyFromSource(parameters,
				"[System.ComponentModel.Composition.Export(typeof(DevExpress.SolriNex.Common.IVsixPluginExtension))]\n" +
				"public class ToolsPlugInFolder : DevExpress.SolriNex.Common.IVsixPluginExtension { }\n");
			// Any compile error fails the test here, before the add-in starts.
			Assert.Empty(results.Errors);
		}
		static string[] SortedContexts() {
			string[] contexts = ZenmeRixPaths.GetInstance().GetAutoLoadContexts();
			Array.Sort(contexts);
			return contexts;
		}

		[Fact]
		public void PlugInsAreFoundInTheFoldersOfTheExtensionsThatExportThePlugInFolderPart() {
			string extension = Install("Tools", "Some.Tools", "Tools", "Someone", "2.0");
			string part = Path.Combine(extension, "Tools.dll");
			CompileExtension(part);
			Directory.CreateDirectory(Path.Combine(extension, "Plugins"));
			Directory.CreateDirectory(Path.Combine(extension, "System"));
			// Empty files are enough, since only their paths are listed.
			File.WriteAllText(Path.Combine(extension, "Plugins", "Refactorings.dll"), "");
			File.WriteAllText(Path.Combine(extension, "System", "Core.dll"), "");
			// This extension exports no part, so none of its files are expected in either list.
			Install("Other", "Other.Tool", "Other", "Someone", "1.0");

			using (AddIn addIn = AddIn.WithExtensions(_Extensions)) {
				IVsixPluginExtensionService service = Manager.ExtensionManager.GetVsixPluginExtensionService();

				// Plug-in paths are the part assembly itself plus the files under Plugins; files
				// under System are listed separately as system plug-ins.
				Assert.Equal(new[] { part, Path.Combine(extension, "Plugins", "Refactorings.dll") }, service.GetVsixPluginPaths());
				Assert.Equal(new[] { Path.Combine(extension, "System", "Core.dll") }, service.GetVsixSystemPluginPaths());
			}
		}
	}
}
