/*
 * Checks startup when the machine registry names an updater. A script updater delays the load
 * until it exits, and a missing one lets the load go straight on. Dispose removes UpdaterPath
 * before disposing the fixture.
 */
using System;
using System.Diagnostics;
using System.IO;
using Microsoft.Win32;
using Xunit;
using Facade = DevExpress.SolriNex.Core.SolriNex;

namespace DevExpress.ZenmeRix.Tests {
	public class UpdaterTests : IDisposable {
		readonly AddInStart _Start = new AddInStart();

		public void Dispose() {
			using (RegistryKey key = Registry.LocalMachine.OpenSubKey(AddInStart.RegistryRoot, true))
				if (key != null)
					key.DeleteValue("UpdaterPath", false);
			_Start.Dispose();
		}
		void SetUpdaterPath(string path) {
			using (RegistryKey key = Registry.LocalMachine.CreateSubKey(AddInStart.RegistryRoot))
				key.SetValue("UpdaterPath", path);
		}

		[Fact]
		public void StartupRunsTheUpdaterAndLoadsWhenItEnds() {
			string updater = Path.Combine(_Start.Folder, "updater");
			// The script sleeps one second, then writes its arguments to args.txt beside itself.
			File.WriteAllText(updater, "#!/bin/sh\nsleep 1\necho \"$@\" > \"$(dirname \"$0\")/args.txt\"\n");
			Process.Start("chmod", "+x " + updater).WaitForExit();
			SetUpdaterPath(updater);
			_Start.Start();
			Assert.True(Facade.IsUnloaded);

			// Posted work runs for up to 10000 ms per wait until the load happens or a wait
			// returns false.
			while (!Facade.IsLoaded && _Start.Host.UIThread.WaitAndDoEvents(10000)) { }

			Assert.True(Facade.IsLoaded);
			Assert.Equal("/pi", File.ReadAllText(Path.Combine(_Start.Folder, "args.txt")).Trim());
			// After the run, no "{*}.exe" file is left in the folder.
			Assert.Empty(Directory.GetFiles(_Start.Folder, "{*}.exe"));
		}

		[Fact]
		public void AMissingUpdaterLetsStartupGoStraightOn() {
			SetUpdaterPath(Path.Combine(_Start.Folder, "missing-updater.exe"));

			_Start.Start();

			Assert.True(Facade.IsLoaded);
		}
	}
}
