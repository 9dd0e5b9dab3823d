// Stand-in of the add-in's product paths and settings: each value is read from the registry under RegistryRoot,
// the user's value (HKCU) before the machine's (HKLM); on Mono these are Mono's registry files.
using System;
using System.IO;
using Microsoft.Win32;

namespace DevExpress.SolriNex.Common {
	public sealed class ZenmeRixPaths {
		const string STR_RegistryRoot = @"SOFTWARE\Developer Express\SolriNex for VS";
		const string STR_DefaultScheme = "Default";
		static ZenmeRixPaths _Instance;
		static IDXInfoProvider _DXInfoProvider;

		ZenmeRixPaths() { }

		public static ZenmeRixPaths GetInstance() {
			if (_Instance == null)
				_Instance = new ZenmeRixPaths();
			return _Instance;
		}
		public static void SetDXInfoProvider(IDXInfoProvider provider) {
			_DXInfoProvider = provider;
		}

		object ReadValue(string name) {
			using (RegistryKey key = Registry.CurrentUser.OpenSubKey(RegistryRoot)) {
				object value = key == null ? null : key.GetValue(name);
				if (value != null)
					return value;
			}
			using (RegistryKey key = Registry.LocalMachine.OpenSubKey(RegistryRoot))
				return key == null ? null : key.GetValue(name);
		}
		bool ReadFlag(string name) {
			object value = ReadValue(name);
			return value is int && (int)value != 0;
		}

		public string RegistryRoot { get { return STR_RegistryRoot; } }
		/// <summary>Where the add-in keeps its caches (parsed solutions, duplicate code): CacheStorageRoot, else the ZENMERIX_CACHE variable, else a temporary folder.</summary>
		public string CacheStorageRoot {
			get {
				string root = ReadValue("CacheStorageRoot") as string ?? Environment.GetEnvironmentVariable("ZENMERIX_CACHE");
				return string.IsNullOrEmpty(root) ? Path.Combine(Path.GetTempPath(), "ZenmeRix", "Cache") : root;
			}
		}
		public bool LoadManually { get { return ReadFlag("LoadManually"); } }
		public bool IsFullProductsInstalled() {
			return ReadFlag("FullProductsInstalled");
		}
		/// <summary>
		/// The UI contexts (GUID strings) whose activation loads the add-in: a multi-string value, else the
		/// installed products' contexts as the provider set at the start gives them.
		/// </summary>
		public string[] GetAutoLoadContexts() {
			string[] contexts = ReadValue("AutoLoadContexts") as string[];
			if (contexts == null && _DXInfoProvider != null)
				contexts = _DXInfoProvider.GetAutoLoadContexts();
			return contexts;
		}
		/// <summary>
		/// The install folder of a product: the folder of the provider set when the add-in was started, where
		/// the products' files lie side by side; null before that.
		/// </summary>
		public string GetInstallPath(string productName) {
			return _DXInfoProvider == null ? null : _DXInfoProvider.GetInstallPath(productName);
		}
		public string PlugInsPath {
			get {
				string installPath = GetInstallPath("ZenmeRix");
				return ReadValue("PlugInsPath") as string ?? (installPath == null ? null : Path.Combine(installPath, "PlugIns"));
			}
		}
		/// <summary>
		/// The user's settings folder; each option scheme is a folder in it.
		/// </summary>
		public string SettingsPath {
			get {
				return ReadValue("SettingsPath") as string ??
					Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "SolriNex", "Settings");
			}
		}
		/// <summary>
		/// Where the stand-alone tools keep their settings files: the settings folder.
		/// </summary>
		public string SettingsPreferredPath {
			get { return SettingsPath; }
		}
		/// <summary>
		/// The option scheme in use, stored for the user.
		/// </summary>
		public string OptionsSchemeName {
			get { return ReadValue("OptionsSchemeName") as string; }
			set {
				using (RegistryKey key = Registry.CurrentUser.CreateSubKey(RegistryRoot))
					key.SetValue("OptionsSchemeName", value ?? string.Empty);
			}
		}
		/// <summary>
		/// The folder of the option scheme in use.
		/// </summary>
		public string OptionsPath {
			get {
				string scheme = OptionsSchemeName;
				return Path.Combine(SettingsPath, string.IsNullOrEmpty(scheme) ? STR_DefaultScheme : scheme);
			}
		}
	}
}
