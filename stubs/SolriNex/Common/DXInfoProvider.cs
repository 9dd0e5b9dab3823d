// Stand-in of the add-in's product information provider: where the products are installed.
using System;
using System.IO;
using Microsoft.Win32;

namespace DevExpress.SolriNex.Common {
	/// <summary>Where the products are installed and which are; the host version's provider reads the host's extensions.</summary>
	public interface IDXInfoProvider {
		bool Valid { get; }
		string GetInstallPath(string product);
		string GetZenmeRixInstallPath();
		string GetZenmeRixInstallPath(int majorVersion, int minorVersion);
		string[] GetInstalledZenmeRixVersions();
		string[] GetInstalledProducts();
		bool IsVersionActive(string version);
		string[] GetAutoLoadContexts();
	}

	/// <summary>
	/// The default provider: the machine's "InstallPath" under the add-in's registry root, else the folder
	/// that holds the add-in's framework; the products' files lie side by side there.
	/// </summary>
	public class DXInfoProvider : IDXInfoProvider {
		public string InstallPath {
			get {
				string path = Registry.GetValue(@"HKEY_LOCAL_MACHINE\" + ZenmeRixPaths.GetInstance().RegistryRoot, "InstallPath", null) as string;
				return string.IsNullOrEmpty(path) ? Path.GetDirectoryName(typeof(DXInfoProvider).Assembly.Location) : path;
			}
		}
		public bool Valid {
			get { return Directory.Exists(InstallPath); }
		}
		public string GetInstallPath(string product) {
			return InstallPath;
		}
		public string GetZenmeRixInstallPath() {
			return InstallPath;
		}
		public string GetZenmeRixInstallPath(int majorVersion, int minorVersion) {
			return InstallPath;
		}
		public string[] GetInstalledZenmeRixVersions() {
			return new string[0];
		}
		public string[] GetInstalledProducts() {
			return new string[0];
		}
		public bool IsVersionActive(string version) {
			return false;
		}
		public string[] GetAutoLoadContexts() {
			return null;
		}
	}
}
