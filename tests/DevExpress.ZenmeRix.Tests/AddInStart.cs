using System;
using System.Diagnostics;
using System.IO;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.Core;
using Microsoft.Win32;
using VisualStudio;

[assembly: ZenmeRixAssembly(ZenmeRixAssemblyType.PlugIn)]

namespace DevExpress.ZenmeRix.Tests {
	public class CountingPlugIn : IPlugIn {
		public static int Initialized, Finalized;
		public void InitializePlugIn() { Initialized++; }
		public void FinalizePlugIn() { Finalized++; }
	}

	/// <summary>
	/// The host stand-in over a solution folder, with the add-in's settings in the user's registry: its plug-ins
	/// folder holds this assembly, and its settings folder is empty.
	/// </summary>
	public class AddInStart : TraceListener {
		public const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		public static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		public static readonly Guid CommandGroup = new Guid("8A876EF1-D6CA-45f1-9F2A-8E26153BDB37");
		// The package's command table.
		public const uint cmdidLoad = 0x105, cmdidSchemesComboBox = 0x107, cmdidSchemesComboBoxGetItems = 0x108;
		public static readonly Guid LoadedContext = new Guid("62D848BD-D2B1-4dca-A92B-8E15762B6F02");
		public static readonly Guid UnloadedContext = new Guid("8BFCCBD5-4911-4ec2-A934-09628034F483");
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "addin-" + Guid.NewGuid().ToString("N"));
		public readonly System.Text.StringBuilder Trace = new System.Text.StringBuilder();
		public VisualStudioHost Host;

		public AddInStart() {
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			string plugIns = Path.Combine(Folder, "PlugIns");
			Directory.CreateDirectory(plugIns);
			File.Copy(typeof(AddInStart).Assembly.Location, Path.Combine(plugIns, Path.GetFileName(typeof(AddInStart).Assembly.Location)));
			File.WriteAllText(Path.Combine(Folder, "A.cs"), "class A { }\n");
			SetValue("PlugInsPath", plugIns);
			SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			CountingPlugIn.Initialized = CountingPlugIn.Finalized = 0;
			System.Diagnostics.Trace.Listeners.Add(this);
		}
		public void SetValue(string name, object value) {
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot))
				key.SetValue(name, value);
		}
		/// <summary>
		/// Creates and sites the package, as the shell does; startup is not complete yet.
		/// </summary>
		public int Site() {
			Host = new VisualStudioHost(Folder);
			return Host.CreatePackage(typeof(Shell.Package).Assembly.Location, PackageGuid);
		}
		public void Start() {
			Site();
			Host.StartupComplete();
		}
		public override void Write(string message) { Trace.Append(message); }
		public override void WriteLine(string message) { Trace.AppendLine(message); }

		protected override void Dispose(bool disposing) {
			System.Diagnostics.Trace.Listeners.Remove(this);
			if (Host != null)
				Host.Close(); // a second Close is refused and changes nothing
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
			base.Dispose(disposing);
		}
	}
}
