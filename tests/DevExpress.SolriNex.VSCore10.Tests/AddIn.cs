/*
 * Sets up the add-in for the 10.0 host tests: it writes the given files into a fresh temporary
 * folder and points the user settings path into that folder through the registry. It then starts
 * the host, over an extensions folder when one is given. Dispose undoes all of this.
 */
using System;
using System.IO;
using DevExpress.SolriNex.Common;
using Microsoft.Win32;
using VisualStudio;
using VisualStudio.Automation;

namespace DevExpress.SolriNex.VSCore10.Tests {
	/// <summary>The add-in started in the host stand-in that reports Visual Studio 2010, over a folder of files.</summary>
	public sealed class AddIn : IDisposable {
		const string RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		static readonly Guid PackageGuid = new Guid("BD359A86-BF88-4c4e-A7D2-6CDDA36C3B79");
		public readonly string Folder = Path.Combine(Path.GetTempPath(), "vscore10-" + Guid.NewGuid().ToString("N"));
		public VisualStudioHost Host;

		public AddIn(params string[] files) : this(files, null) {
		}
		/// <summary>The host's Extension Manager reads the extensions folder given.</summary>
		public static AddIn WithExtensions(string extensionsFolder) {
			return new AddIn(new string[0], extensionsFolder);
		}
		AddIn(string[] files, string extensionsFolder) {
			// Clears the key first so that settings from an earlier run can't leak in.
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.CreateDirectory(Folder);
			// Files come as name and content pairs, and an unpaired last name is ignored; for
			// example, three strings write only the first file.
			for (int i = 0; i + 1 < files.Length; i += 2)
				File.WriteAllText(Path.Combine(Folder, files[i]), files[i + 1]);
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot))
				key.SetValue("SettingsPath", Path.Combine(Folder, "Settings"));
			Host = new VisualStudioHost(Folder, "10.0");
			// The extensions folder is set before the package is created, so startup sees those
			// extensions.
			if (extensionsFolder != null)
				Host.Extensions.Folder = extensionsFolder;
			Host.CreatePackage(typeof(DevExpress.ZenmeRix.Shell.Package).Assembly.Location, PackageGuid);
			Host.StartupComplete();
		}
		public string PathOf(string file) {
			return Path.Combine(Folder, file);
		}
		public EnvDTE.Document Open(string file) {
			// Opens the document in the "Auto" view and not read-only.
			return Host.DTE.Documents.Open(PathOf(file), "Auto", false);
		}
		public void Dispose() {
			Host.Close();
			Registry.CurrentUser.DeleteSubKeyTree(RegistryRoot, false);
			Directory.Delete(Folder, true);
		}
	}
}
