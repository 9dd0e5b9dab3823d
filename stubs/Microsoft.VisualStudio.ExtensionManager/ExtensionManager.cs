// Stand-in of Visual Studio's Extension Manager: the extensions installed in a folder, one folder an extension with
// its extension.vsixmanifest (identifier, name, author, version); an extension is enabled unless its folder holds a
// file named "disabled".
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;

[assembly: System.Reflection.AssemblyVersion("10.0.0.0")]

namespace Microsoft.VisualStudio.ExtensionManager {
	public enum EnabledState { Disabled, Enabled, PendingDisable, PendingEnable }
	public interface IExtensionHeader {
		string Identifier { get; }
		string Name { get; }
		string Author { get; }
		Version Version { get; }
	}
	public interface IInstalledExtension {
		IExtensionHeader Header { get; }
		string InstallPath { get; }
		EnabledState State { get; }
	}
	public interface IVsExtensionManager {
		IEnumerable<IInstalledExtension> GetInstalledExtensions();
		IEnumerable<IInstalledExtension> GetEnabledExtensions();
		IInstalledExtension GetInstalledExtension(string identifier);
	}

	public sealed class ExtensionHeader : IExtensionHeader {
		public string Identifier { get; internal set; }
		public string Name { get; internal set; }
		public string Author { get; internal set; }
		public Version Version { get; internal set; }
	}
	public sealed class InstalledExtension : IInstalledExtension {
		public IExtensionHeader Header { get; internal set; }
		public string InstallPath { get; internal set; }
		public EnabledState State { get; internal set; }
	}

	/// <summary>The extensions of a folder (the user's Extensions folder of the host version).</summary>
	public sealed class ExtensionManagerService : IVsExtensionManager {
		public const string ManifestName = "extension.vsixmanifest";
		public ExtensionManagerService(string folder) {
			Folder = folder;
		}
		public string Folder { get; set; }
		public IEnumerable<IInstalledExtension> GetInstalledExtensions() {
			List<IInstalledExtension> result = new List<IInstalledExtension>();
			if (!Directory.Exists(Folder))
				return result;
			foreach (string manifest in Directory.GetFiles(Folder, ManifestName, SearchOption.AllDirectories))
				result.Add(Read(manifest));
			return result;
		}
		public IEnumerable<IInstalledExtension> GetEnabledExtensions() {
			return GetInstalledExtensions().Where(e => e.State == EnabledState.Enabled).ToList();
		}
		public IInstalledExtension GetInstalledExtension(string identifier) {
			IInstalledExtension result = GetInstalledExtensions().FirstOrDefault(e => e.Header.Identifier == identifier);
			// An identifier that is not installed makes this stub throw InvalidOperationException,
			// where Visual Studio's extension manager throws its NotInstalledException.
			if (result == null)
				throw new InvalidOperationException("The extension '" + identifier + "' is not installed.");
			return result;
		}
		/// <summary>The manifest's Identifier (Id attribute) and its Name, Author and Version elements.</summary>
		static IInstalledExtension Read(string manifest) {
			XElement root = XDocument.Load(manifest).Root;
			XElement identifier = root.Descendants().First(e => e.Name.LocalName == "Identifier");
			Func<string, string> value = name => identifier.Elements().Where(e => e.Name.LocalName == name).Select(e => e.Value).FirstOrDefault();
			string folder = Path.GetDirectoryName(manifest);
			return new InstalledExtension {
				Header = new ExtensionHeader {
					Identifier = (string)identifier.Attribute("Id"),
					Name = value("Name"),
					Author = value("Author"),
					Version = new Version(value("Version"))
				},
				InstallPath = folder,
				State = File.Exists(Path.Combine(folder, "disabled")) ? EnabledState.Disabled : EnabledState.Enabled
			};
		}
	}
}
