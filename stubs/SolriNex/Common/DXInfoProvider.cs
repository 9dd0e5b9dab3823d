// Stand-in of the add-in's product information provider: where the products are installed.
using System;
using System.IO;
using Microsoft.Win32;

namespace DevExpress.SolriNex.Common {
	public interface IDXInfoProvider {
		bool Valid { get; }
		string InstallPath { get; }
	}

	/// <summary>
	/// The default provider: the machine's "InstallPath" under the add-in's registry root, else the folder
	/// that holds the add-in's framework.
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
	}
}
