// The short example that starts the add-in: the host stand-in over a solution folder creates the add-in's
// package as Visual Studio does, sites it, reports startup complete, runs the commands given, and closes it.
using System;
using System.Diagnostics;
using System.Drawing.Design;
using System.IO;
using Microsoft.VisualStudio.Shell.Interop;

namespace VisualStudio {
	/// <summary>
	/// Drives the add-in through a hosted session from the command line. An optional leading
	/// --version pair picks the host version, the first remaining argument names the solution
	/// folder, and the package assembly beside this executable is created and sited. After startup
	/// completes and the UI thread is pumped while its wait returns true, each later argument runs
	/// as a command in turn and prints its result. An unknown command exits with code 2 without
	/// closing the package.
	/// </summary>
	static class Program {
		// What the package's registration and command table tell the shell.
		internal static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		const string PackageAssembly = "DevExpress.ZenmeRix.dll";
		internal static readonly Guid CommandGroup = new Guid("8A876EF1-D6CA-45f1-9F2A-8E26153BDB37");
		internal const uint cmdidLoad = 0x105, cmdidSchemesComboBox = 0x107, cmdidSchemesComboBoxGetItems = 0x108;

		static int Main(string[] args) {
			if (args.Length == 0) {
				Console.Error.WriteLine("usage: VisualStudio.exe [--version 9.0|10.0|11.0] <solution folder> [load | context <guid> | schemes | scheme [<name>] | toolbox | about | menus | click <caption>] ...");
				return 2;
			}
			Trace.Listeners.Add(new ConsoleTraceListener());
			string version = VisualStudioHost.DefaultVersion;
			if (args.Length > 2 && args[0] == "--version") {
				version = args[1];
				string[] rest = new string[args.Length - 2];
				Array.Copy(args, 2, rest, 0, rest.Length);
				args = rest;
			}
			VisualStudioHost host = new VisualStudioHost(args[0], version);
			Console.WriteLine("Visual Studio {0}, solution {1}: {2} project(s)", host.Version, host.DTE.Solution.FullName, host.DTE.Solution.Count);
			string packagePath = Path.Combine(Path.GetDirectoryName(typeof(Program).Assembly.Location), PackageAssembly);
			Console.WriteLine("SetSite: 0x{0:x8}", host.CreatePackage(packagePath, PackageGuid));
			host.StartupComplete();
			while (host.UIThread.WaitAndDoEvents(1000)) { }
			PrintState();
			for (int i = 1; i < args.Length; i++) {
				object output;
				switch (args[i]) {
					case "load":
						Console.WriteLine("Load: 0x{0:x8}", host.Exec(CommandGroup, cmdidLoad, null, false, out output));
						break;
					case "context":
						host.SetUIContext(new Guid(args[++i]), true);
						break;
					case "schemes":
						host.Exec(CommandGroup, cmdidSchemesComboBoxGetItems, null, true, out output);
						Console.WriteLine("Schemes: {0}", string.Join(", ", (string[])output));
						break;
					case "scheme":
						if (i + 1 < args.Length && !IsCommand(args[i + 1]))
							host.Exec(CommandGroup, cmdidSchemesComboBox, args[++i], false, out output);
						host.Exec(CommandGroup, cmdidSchemesComboBox, null, true, out output);
						Console.WriteLine("Scheme: {0}", output);
						break;
					case "toolbox":
						Console.WriteLine("ResetDefaults: 0x{0:x8}", host.ResetDefaults());
						foreach (string category in host.Toolbox.CategoryNames)
							foreach (ToolboxItem item in host.Toolbox.GetToolboxItems(category))
								Console.WriteLine("Toolbox [{0}] {1}", category, item.TypeName);
						break;
					case "menus":
						PrintBar(host.DTE.HostCommandBars.Find("MenuBar"), "");
						break;
					case "click":
						Automation.HostControl control = host.DTE.HostCommandBars.Find("MenuBar").FindControl(args[++i]);
						if (control == null)
							Console.WriteLine("No menu item \"{0}\"", args[i]);
						else
							control.Execute();
						host.UIThread.DoEvents();
						break;
					case "about":
						IVsInstalledProduct product = (IVsInstalledProduct)host.Package;
						string name, id;
						product.OfficialName(out name);
						product.ProductID(out id);
						Console.WriteLine("About: {0} {1}", name, id);
						break;
					default:
						Console.Error.WriteLine("Unknown command: {0}", args[i]);
						return 2;
				}
			}
			PrintState();
			Console.WriteLine("Close: 0x{0:x8}", host.Close());
			PrintState();
			return 0;
		}
		static void PrintState() {
			Console.WriteLine("Add-in: {0}, {1} plug-in(s)", DevExpress.SolriNex.Core.SolriNex.State, DevExpress.ZenmeRix.Loader.ZenmeRixLoader.PlugIns.Count);
		}
		/// <summary>The visible items of a bar, a popup's items indented under it.</summary>
		static void PrintBar(Automation.HostCommandBar bar, string indent) {
			foreach (Automation.HostControl control in bar.Controls.List) {
				if (!control.Visible)
					continue;
				Console.WriteLine("Menu {0}{1}{2}", indent, control.BeginGroup ? "- " : "", control.Caption);
				if (control.Bar != null && indent.Length < 8)
					PrintBar(control.Bar, indent + "  ");
			}
		}
		static bool IsCommand(string arg) {
			return arg == "menus" || arg == "click" || arg == "load" || arg == "context" || arg == "schemes" || arg == "scheme" || arg == "toolbox" || arg == "about";
		}
	}
}
