/*
 * Starts the add-in inside a Visual Studio host over a temporary folder, then checks what Manager
 * takes from that host. This covers the host's DTE, a version-specific extension manager and an
 * install path read from the registry. The class is also a TraceListener, so warnings written
 * through Trace during startup can be asserted. xUnit creates a new instance for each test and
 * disposes it, which unregisters the listener and closes any host. Disposal also clears
 * InstallPath and deletes the folder.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.VSCore;
using Microsoft.Win32;
using VisualStudio;
using Xunit;

namespace DevExpress.SolriNex.VSCore.Tests {
	public class ManagerTests : TraceListener {
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		/// <summary>
		/// Unique for each instance, so each test gets its own folder.
		/// </summary>
		readonly string _Folder = Path.Combine(Path.GetTempPath(), "vscore-" + Guid.NewGuid().ToString("N"));
		readonly System.Text.StringBuilder _Trace = new System.Text.StringBuilder();
		VisualStudioHost _Host;

		public ManagerTests() {
			Directory.CreateDirectory(_Folder);
			Trace.Listeners.Add(this);
		}
		/// <summary>
		/// The host stand-in over the folder creates and sites the add-in's package and completes startup.
		/// </summary>
		void Start() {
			_Host = new VisualStudioHost(_Folder);
			_Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, PackageGuid);
			_Host.StartupComplete();
		}
		public override void Write(string message) { _Trace.Append(message); }
		public override void WriteLine(string message) { _Trace.AppendLine(message); }
		protected override void Dispose(bool disposing) {
			Trace.Listeners.Remove(this);
			if (_Host != null)
				_Host.Close();
			// DeleteValue with false ignores a missing value, so tests that never wrote
			// InstallPath still clean up.
			using (RegistryKey key = Registry.LocalMachine.OpenSubKey(RegistryRoot, true))
				if (key != null)
					key.DeleteValue("InstallPath", false);
			Directory.Delete(_Folder, true);
			base.Dispose(disposing);
		}

		[Fact]
		public void InitializeTakesTheHostsDTEAndShutDownDropsIt() {
			Start();
			Assert.True(Manager.IsVs10OrVs11());

			_Host.Close();

			// After Close, the DTE that Manager holds is disposed, so the same query throws.
			Assert.Throws<ObjectDisposedException>(() => Manager.IsVs10OrVs11());
		}

		[Fact]
		public void AVersionServiceComesFromTheHostVersionsAssemblyOrIsNullWithAWarning() {
			Start();

			IExtensionManager extensionManager = Manager.ExtensionManager;

			// The expected result depends on whether the version assembly was deployed beside
			// Manager's assembly.
			if (File.Exists(Path.Combine(Path.GetDirectoryName(typeof(Manager).Assembly.Location), "DevExpress.SolriNex.VSCore10.dll")))
				Assert.NotNull(extensionManager);
			else {
				Assert.Null(extensionManager);
				Assert.Contains("Warning: Could Not Load Assembly: Could not load DevExpress.SolriNex.VSCore10,", _Trace.ToString());
			}
		}

		[Fact]
		public void StartupSetsTheProductPathsFromTheInstallFolder() {
			// InstallPath is written before Start, because startup reads it.
			using (RegistryKey key = Registry.LocalMachine.CreateSubKey(RegistryRoot))
				key.SetValue("InstallPath", _Folder);

			Start();

			Assert.Equal(_Folder, ZenmeRixPaths.GetInstance().GetInstallPath("ZenmeRix"));
		}
	}
}
