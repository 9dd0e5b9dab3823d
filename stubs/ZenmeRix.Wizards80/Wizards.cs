// The add-in's wizards, written from their callers (008's WizardsServices): the menu's New Plug-in launcher, which that
// service loads by name, and the wizard the .vsz files name by its ProgID, which makes a plug-in project or item.
using System;
using System.IO;
using System.Runtime.InteropServices;
using DevExpress.SolriNex.Core;
using EnvDTE;

namespace DevExpress.ZenmeRix.Wizards80 {
	/// <summary>New Plug-in: a plug-in project in a new folder beside the solution, PlugIn1 or the first free number.</summary>
	public class NewPlugInLauncher : INewPlugInLauncher {
		public void Launch(DTE applicationObject) {
			EnvDTE.Solution solution = applicationObject.Solution;
			string folder = solution.IsOpen ? Path.GetDirectoryName(solution.FullName) : Environment.CurrentDirectory;
			string name = "PlugIn1";
			for (int i = 2; Directory.Exists(Path.Combine(folder, name)); i++)
				name = "PlugIn" + i;
			string wizard = Path.Combine(((_Solution)solution).get_TemplatePath("{FAE04EC0-301F-11D3-BF4B-00C04F79EFBC}"), "CR.SolriNexProjectWizard.vsz");
			DevExpress.SolriNex.Core.SolriNex.Wizards.LaunchNewProjectWizard(wizard, name, Path.Combine(folder, name), string.Empty, false, Path.GetFileNameWithoutExtension(solution.FullName), false, new object[0]);
		}
	}
}

namespace DevExpress.SolriNex.Wizards {
	/// <summary>
	/// The wizard of the .vsz files, whose first parameter is the kind of class it writes. A new project is a C# library
	/// over the add-in's assemblies (those beside the wizard) with one plug-in, added to the solution; a new item is a
	/// class of the kind, named as given, added to the project.
	/// </summary>
	[ProgId("DevExpress.SolriNex.Wizards.SolriNexProjectWizard")]
	public class SolriNexProjectWizard : IDTWizard {
		const string NewProject = "{0F90E1D0-4999-11D1-B6D1-00A0C90F2744}";
		public void Execute(object Application, IntPtr hwndOwner, ref object[] ContextParams, ref object[] CustomParams, ref wizardResult retval) {
			string kind = (string)CustomParams[0];
			if ((string)ContextParams[0] == NewProject) {
				string name = (string)ContextParams[1], folder = (string)ContextParams[2];
				Directory.CreateDirectory(folder);
				// the project's assembly is one the add-in loads plug-ins from
				File.WriteAllText(Path.Combine(folder, "PlugIn1.cs"), "[assembly: DevExpress.SolriNex.Common.ZenmeRixAssembly(DevExpress.SolriNex.Common.ZenmeRixAssemblyType.PlugIn)]\n\n" + ClassText(kind, name, "PlugIn1"));
				File.WriteAllText(Path.Combine(folder, name + ".csproj"), string.Format(ProjectText, name, Path.GetDirectoryName(typeof(SolriNexProjectWizard).Assembly.Location)));
				((DTE)Application).Solution.AddFromFile(Path.Combine(folder, name + ".csproj"), (bool)ContextParams[4]);
			}
			else {
				ProjectItems items = (ProjectItems)ContextParams[2];
				string name = (string)ContextParams[4], path = (string)ContextParams[3];
				if (Directory.Exists(path))
					path = Path.Combine(path, name + ".cs");
				File.WriteAllText(path, ClassText(kind, items.ContainingProject.Name, name));
				items.AddFromFile(path);
			}
			retval = wizardResult.wizardResultSuccess;
		}
		const string ProjectText = @"<Project Sdk=""Microsoft.NET.Sdk"">
  <PropertyGroup>
    <TargetFramework>net48</TargetFramework>
    <AssemblyName>{0}</AssemblyName>
    <EnableDefaultCompileItems>false</EnableDefaultCompileItems>
  </PropertyGroup>
  <ItemGroup>
    <PackageReference Include=""Microsoft.NETFramework.ReferenceAssemblies"" Version=""1.0.3"" PrivateAssets=""all"" />
    <Reference Include=""System.Windows.Forms"" />
    <Reference Include=""SolriNex""><HintPath>{1}/SolriNex.dll</HintPath><Private>false</Private></Reference>
    <Reference Include=""DevExpress.SolriNex.Core""><HintPath>{1}/DevExpress.SolriNex.Core.dll</HintPath><Private>false</Private></Reference>
    <Reference Include=""DevExpress.SolriNex.PlugInCore""><HintPath>{1}/DevExpress.SolriNex.PlugInCore.dll</HintPath><Private>false</Private></Reference>
    <Compile Include=""PlugIn1.cs"" />
  </ItemGroup>
</Project>
";
		/// <summary>A class of the kind the wizard's name says.</summary>
		static string ClassText(string kind, string nameSpace, string name) {
			string body = " { }";
			switch (kind) {
				case "ToolWindow": kind = "DevExpress.SolriNex.PlugInCore.ToolWindowPlugIn"; break;
				case "OptionsPage": kind = "DevExpress.SolriNex.Core.OptionsPage"; break;
				case "FormDesigner": kind = "System.Windows.Forms.Form"; break;
				case "PullDownDesigner": kind = "System.Windows.Forms.ContextMenuStrip"; break;
				default:
					kind = "DevExpress.SolriNex.Core.IPlugIn";
					body = " {\n\t\tpublic void InitializePlugIn() {\n\t\t}\n\t\tpublic void FinalizePlugIn() {\n\t\t}\n\t}";
					break;
			}
			return string.Format("namespace {0} {{\n\tpublic class {1} : {2}{3}\n}}\n", nameSpace, name, kind, body);
		}
	}
}
