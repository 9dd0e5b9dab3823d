// The options storage: sections of named values, kept in one XML file (the options folder's category/page),
// read when opened and written back when disposed after a change.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Xml;

namespace DevExpress.SolriNex.Core {
	/// <summary>
	/// Holds every section of one file in memory. Reads go only to memory, and writes change memory
	/// and mark the storage as changed. Save and Dispose write it out, and so does switching
	/// FolderName.
	/// </summary>
	public class DecoupledStorage : System.IDisposable {
		string _FileName;
		readonly string _RootFolder;
		readonly string _Page;
		string _BaseFolder;
		string _FolderName;
		/// <summary>
		/// Maps a section name to its key → value table. Both levels ignore case, because
		/// GetSection makes each inner table with the same comparer. A null section name is stored
		/// under the empty string.
		/// </summary>
		readonly Dictionary<string, Dictionary<string, string>> _Sections = new Dictionary<string, Dictionary<string, string>>(StringComparer.OrdinalIgnoreCase);
		/// <summary>
		/// Set by Write and ClearAll and cleared by Save. Dispose and the FolderName setter save
		/// only while it is set.
		/// </summary>
		bool _Changed;

		public DecoupledStorage(string fileName) {
			_FileName = fileName;
			// A missing file leaves the storage empty. When this constructor is chained from
			// (category, page), it runs before that constructor's body. So at this load _Page and
			// _RootFolder are still null, and SuppressErrorDialog is still false, which means a
			// read error here is always logged.
			if (!string.IsNullOrEmpty(fileName) && File.Exists(fileName))
				Load();
		}
		/// <summary>The storage of an options page: category/page.xml in the options folder; its sub-folders are under category/page.</summary>
		public DecoupledStorage(string category, string page) : this(Path.Combine(Path.Combine(SolriNex.Options.Folder ?? string.Empty, category ?? string.Empty), (page ?? string.Empty) + ".xml")) {
			_Page = page ?? string.Empty;
			// The page's folder, without ".xml". For example, options folder "Opt", category
			// "Editor" and page "Tabs" give the file Opt\Editor\Tabs.xml and this root
			// Opt\Editor\Tabs.
			_RootFolder = Path.Combine(Path.Combine(SolriNex.Options.Folder ?? string.Empty, category ?? string.Empty), _Page);
		}
		/// <summary>The storage of an options page type: its static GetCategory and GetPageName name it.</summary>
		public DecoupledStorage(Type pageType) : this(CallStatic(pageType, "GetCategory"), CallStatic(pageType, "GetPageName")) { }
		static string CallStatic(Type type, string name) {
			// Finds only a public, static, parameterless method, inherited ones included. A null
			// type or a missing method yields the empty string. A result that is not a string
			// throws on the cast.
			System.Reflection.MethodInfo method = type == null ? null : type.GetMethod(name, System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.FlattenHierarchy, null, Type.EmptyTypes, null);
			return method == null ? string.Empty : (string)method.Invoke(null, null);
		}
		public string FileName { get { return _FileName; } }
		/// <summary>The language whose sub-folders LoadSubFolders reads.</summary>
		public string LanguageID { get; set; }
		/// <summary>When set, a file that cannot be read is taken as empty without a report.</summary>
		public bool SuppressErrorDialog { get; set; }
		/// <summary>Reads the sub-folders of the language's folder (category/page/language).</summary>
		public void LoadSubFolders(string languageID) {
			// Only records the folder (the root, or the file's own folder when there is no root,
			// plus the language). GetSubFolders and FolderName resolve against it later.
			_BaseFolder = Path.Combine(_RootFolder ?? Path.GetDirectoryName(_FileName ?? string.Empty) ?? string.Empty, languageID ?? string.Empty);
		}
		/// <summary>The sub-folders of a path below the loaded folder: name → full path.</summary>
		public Hashtable GetSubFolders(string path) {
			// Keys ignore case, so two folders whose names differ only in case leave the last one
			// listed. A missing folder gives an empty table.
			Hashtable result = new Hashtable(StringComparer.OrdinalIgnoreCase);
			// Falls back from the language folder to the root. With neither, the path is relative
			// to the current directory.
			string folder = Path.Combine(_BaseFolder ?? _RootFolder ?? string.Empty, path ?? string.Empty);
			if (Directory.Exists(folder))
				foreach (string subFolder in Directory.GetDirectories(folder))
					result[Path.GetFileName(subFolder)] = subFolder;
			return result;
		}
		/// <summary>The sub-folder read and written: its own file (page.xml) in that folder; what was written before is saved first.</summary>
		public string FolderName {
			get { return _FolderName; }
			set {
				// Pending writes belong to the old file, and the sections are cleared just below,
				// so they must be saved first.
				if (_Changed)
					Save();
				_FolderName = value;
				_Sections.Clear();
				// Each sub-folder holds a file named after the page, or "Storage.xml" for a
				// storage made from a bare file name. For example, base Tabs\en, folder "Dark" and
				// page "Tabs" give Tabs\en\Dark\Tabs.xml.
				_FileName = Path.Combine(Path.Combine(_BaseFolder ?? _RootFolder ?? string.Empty, value ?? string.Empty), (_Page ?? "Storage") + ".xml");
				if (File.Exists(_FileName))
					Load();
			}
		}

		/// <summary>
		/// Merges into the sections already held: a repeated section or value name keeps the last
		/// one read. Only XmlException is caught, so I/O errors propagate to the caller.
		/// </summary>
		void Load() {
			try {
				XmlDocument document = new XmlDocument();
				document.Load(_FileName);
				// Takes only the root's direct "section" children; the root element's own name is
				// not checked.
				foreach (XmlElement section in document.DocumentElement.SelectNodes("section")) {
					// An element without a name attribute gets the empty string as its name.
					Dictionary<string, string> values = GetSection(section.GetAttribute("name"), true);
					foreach (XmlElement value in section.SelectNodes("value"))
						values[value.GetAttribute("name")] = value.InnerText;
				}
			}
			catch (XmlException e) {
				// Drops everything, including sections read before the bad part of the file.
				_Sections.Clear();
				if (!SuppressErrorDialog)
					DevExpress.SolriNex.Diagnostics.Core.Log.SendException(string.Format("Could not read the settings file {0}.", _FileName), e);
			}
		}
		/// <summary>
		/// Writes even when nothing changed. Without a file name it does nothing.
		/// </summary>
		public void Save() {
			if (string.IsNullOrEmpty(_FileName))
				return;
			// GetFullPath resolves a relative file name against the current directory before the
			// folder chain is created.
			Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(_FileName)));
			XmlDocument document = new XmlDocument();
			XmlElement root = document.CreateElement("storage");
			document.AppendChild(root);
			foreach (KeyValuePair<string, Dictionary<string, string>> section in _Sections) {
				XmlElement sectionElement = document.CreateElement("section");
				sectionElement.SetAttribute("name", section.Key);
				root.AppendChild(sectionElement);
				foreach (KeyValuePair<string, string> value in section.Value) {
					XmlElement valueElement = document.CreateElement("value");
					valueElement.SetAttribute("name", value.Key);
					valueElement.InnerText = value.Value;
					sectionElement.AppendChild(valueElement);
				}
			}
			// Replaces the whole file, so only the sections held in memory survive.
			document.Save(_FileName);
			_Changed = false;
		}
		public void Dispose() {
			if (_Changed)
				Save();
		}

		Dictionary<string, string> GetSection(string section, bool create) {
			Dictionary<string, string> result;
			// With create false, a missing section yields null, which TryRead checks for.
			if (!_Sections.TryGetValue(section ?? string.Empty, out result) && create) {
				result = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
				_Sections[section ?? string.Empty] = result;
			}
			return result;
		}
		bool TryRead(string section, string key, out string value) {
			value = null;
			Dictionary<string, string> values = GetSection(section, false);
			return values != null && values.TryGetValue(key, out value);
		}
		void Write(string section, string key, string value) {
			GetSection(section, true)[key] = value;
			_Changed = true;
		}

		public bool HasValue(string section, string key) {
			string value;
			return TryRead(section, key, out value);
		}
		public string ReadString(string section, string key, string defaultValue) {
			string value;
			return TryRead(section, key, out value) ? value : defaultValue;
		}
		public string ReadString(string section, string key) {
			return ReadString(section, key, string.Empty);
		}
		public void WriteString(string section, string key, string value) {
			// A null value is stored as the empty string, so a later ReadString returns "" rather
			// than its default.
			Write(section, key, value ?? string.Empty);
		}
		public bool ValueExists(string section, string key) {
			string value;
			return TryRead(section, key, out value);
		}
		public bool ReadBoolean(string section, string key, bool defaultValue) {
			string value;
			bool result;
			// WriteBoolean stores "True" or "False". bool.TryParse ignores case, and any other
			// text gives the default.
			return TryRead(section, key, out value) && bool.TryParse(value, out result) ? result : defaultValue;
		}
		public void WriteBoolean(string section, string key, bool value) {
			Write(section, key, value.ToString());
		}
		public int ReadInt32(string section, string key, int defaultValue) {
			string value;
			int result;
			// Invariant culture with NumberStyles.Integer, so "1,000" fails to parse and the
			// default is returned.
			return TryRead(section, key, out value) && int.TryParse(value, NumberStyles.Integer, CultureInfo.InvariantCulture, out result) ? result : defaultValue;
		}
		public void WriteInt32(string section, string key, int value) {
			Write(section, key, value.ToString(CultureInfo.InvariantCulture));
		}
		public double ReadDouble(string section, string key, double defaultValue) {
			string value;
			double result;
			return TryRead(section, key, out value) && double.TryParse(value, NumberStyles.Float, CultureInfo.InvariantCulture, out result) ? result : defaultValue;
		}
		public void WriteDouble(string section, string key, double value) {
			// The "R" format round-trips the exact double.
			Write(section, key, value.ToString("R", CultureInfo.InvariantCulture));
		}
		public DateTime ReadDateTime(string section, string key, DateTime defaultValue) {
			string value;
			DateTime result;
			// RoundtripKind keeps the Kind that the "o" format wrote, so a UTC value written with
			// "Z" reads back as UTC.
			return TryRead(section, key, out value) && DateTime.TryParse(value, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, out result) ? result : defaultValue;
		}
		public void WriteDateTime(string section, string key, DateTime value) {
			Write(section, key, value.ToString("o", CultureInfo.InvariantCulture));
		}
		public Color ReadColor(string section, string key, Color defaultValue) {
			string value;
			int argb;
			// The signed ARGB integer, e.g. Color.Red is stored as -65536. FromArgb returns an
			// unnamed colour, so the result does not compare equal to the named Color.Red.
			return TryRead(section, key, out value) && int.TryParse(value, NumberStyles.Integer, CultureInfo.InvariantCulture, out argb) ? Color.FromArgb(argb) : defaultValue;
		}
		public void WriteColor(string section, string key, Color value) {
			Write(section, key, value.ToArgb().ToString(CultureInfo.InvariantCulture));
		}
		public T ReadEnum<T>(string section, string key, T defaultValue) {
			string value;
			if (!TryRead(section, key, out value))
				return defaultValue;
			try {
				// Case-sensitive parse that also accepts numbers and comma-separated flag names.
				// Unknown text, or a T that is not an enum, throws ArgumentException, which yields
				// the default.
				return (T)Enum.Parse(typeof(T), value);
			}
			catch (ArgumentException) {
				return defaultValue;
			}
		}
		public void WriteEnum<T>(string section, string key, T value) {
			Write(section, key, value.ToString());
		}
		public void ClearAll() {
			// Marks the storage as changed, so Dispose writes a file with an empty root.
			_Sections.Clear();
			_Changed = true;
		}
	}
}
