// Stand-in of the add-in's options service and option schemes: a scheme is a folder of option files under
// the user's settings folder, and the scheme in use is stored in the registry (ZenmeRixPaths).
using System;
using System.Collections.Generic;
using System.IO;
using DevExpress.SolriNex.Common;

namespace DevExpress.SolriNex.Core {
	public class OptionsServices {
		string _Folder;

		/// <summary>
		/// The folder the options were last read from: the folder of the scheme in use.
		/// </summary>
		public string Folder {
			get {
				if (_Folder == null)
					_Folder = ZenmeRixPaths.GetInstance().OptionsPath;
				return _Folder;
			}
		}
		/// <summary>
		/// Reads all options again, from the folder of the scheme now in use.
		/// </summary>
		public void ReloadAll() {
			_Folder = ZenmeRixPaths.GetInstance().OptionsPath;
		}
		public ZenmeRixPaths Paths { get { return ZenmeRixPaths.GetInstance(); } }
		/// <summary>
		/// The storage of one options page: the file category/page.xml in the options folder.
		/// </summary>
		public DecoupledStorage GetStorage(string category, string pageName) {
			return new DecoupledStorage(category, pageName);
		}
	}

	public static class SchemesHelper {
		/// <summary>
		/// The option schemes: the folders of the user's settings folder, sorted by name.
		/// </summary>
		public static List<string> GetSchemesList() {
			List<string> result = new List<string>();
			string settingsPath = ZenmeRixPaths.GetInstance().SettingsPath;
			if (!Directory.Exists(settingsPath))
				return result;
			foreach (string folder in Directory.GetDirectories(settingsPath))
				result.Add(Path.GetFileName(folder));
			result.Sort(StringComparer.OrdinalIgnoreCase);
			return result;
		}
		public static void SwitchScheme(string name) {
			ZenmeRixPaths.GetInstance().OptionsSchemeName = name;
		}
	}
}
