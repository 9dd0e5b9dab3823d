/*
 * Runs the tool executable as a child process with a plug-ins folder holding a copy of this test
 * assembly. It checks that the tool prints a method hint for each Billing file. The plug-ins path
 * is written to the registry key and also passed as the fourth argument. MethodsPlugIn's
 * constructor creates a MethodIssueProvider inside BeginInit and EndInit.
 */
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StaticAnalysisTools.StandAlone;
using Microsoft.Win32;
using StaticAnalysisHost;
using Xunit;

namespace DevExpress.SolriNex.StaticAnalysis.Tests {
	/// <summary>A plug-in of the stand-alone tool: its provider is made as the designer makes a plug-in's components.</summary>
	[StandAloneCodeIssuesPlugIn]
	public class MethodsPlugIn : IPlugIn {
		public MethodsPlugIn() {
			ISupportInitialize provider = new MethodIssueProvider();
			provider.BeginInit();
			provider.EndInit();
		}
		public void InitializePlugIn() { }
		public void FinalizePlugIn() { }
	}

	public class ToolPlugInTests {
		[Fact]
		public void TheToolRunsTheProvidersOfThePlugInsItLoads() {
			using (ToolSettings settings = new ToolSettings()) {
				string plugIns = Path.Combine(settings.Folder, "PlugIns");
				Directory.CreateDirectory(plugIns);
				File.Copy(typeof(MethodsPlugIn).Assembly.Location, Path.Combine(plugIns, "MethodsPlugIn.dll"));
				using (RegistryKey key = Registry.CurrentUser.CreateSubKey(ToolSettings.RegistryRoot))
					key.SetValue("PlugInsPath", plugIns);
				string bin = Path.GetDirectoryName(typeof(HostEngine).Assembly.Location);
				ProcessStartInfo tool = new ProcessStartInfo("mono", string.Format("\"{0}\" \"{1}\" \"{2}\" \"{3}\"", Path.Combine(bin, "StaticAnalysisHost.exe"),
					Path.Combine(bin, "Data", "Billing", "Billing.sln"), Path.Combine(settings.Folder, "CodeIssues.xml"), plugIns)) { UseShellExecute = false, RedirectStandardOutput = true };
				string output;
				using (Process process = Process.Start(tool)) {
					output = process.StandardOutput.ReadToEnd();
					process.WaitForExit();
				}

				// Positions read as row,column-row,column: OrderTotal's name spans columns 18 to
				// 28 on row 8 of Orders.cs.
				Assert.Contains("Orders.cs(8,18-8,28): Hint Method OrderTotal", output);
				Assert.Contains("Invoices.cs(7,18-7,30): Hint Method InvoiceTotal", output);
			}
		}
	}
}
