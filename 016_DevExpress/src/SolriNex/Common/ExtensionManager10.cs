/*
 * Reads Visual Studio's extension list through reflection and hands it to the rest of the program.
 * VsExtensionManagerImpl wraps the service object that ExtensionManager10 finds, calls its methods
 * by name, and turns each returned item into a VsInstalledExtension whose fields are copied once.
 * ExtensionManager10 loads the extension-manager assembly for the running IDE, caches the wrapper,
 * and answers installed and enabled queries. DXInfoProvider10 builds on it to report install
 * paths, versions and products, and merges the auto-load contexts each product declares in its
 * PackageConfig.xml. Failures are logged and become null, empty or false results rather than
 * exceptions.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Xml;
using System.Xml.Serialization;
using Microsoft.Win32;
using DevExpress.SolriNex.Diagnostics;
using DevExpress.SolriNex.Diagnostics.General;
using DevExpress.SolriNex.VSCore10;
using DevExpress.ZenmeRix.Interop;
using DevExpress.ZenmeRix.IO;
using System.Security.Permissions;

namespace DevExpress.SolriNex.Common {
	/// <summary>
	/// Snapshot of one extension object: every value is read by reflection in the constructor, so
	/// later changes on the underlying object are not seen. Any property that cannot be read stays
	/// at its default, which is null for the strings and the Version.
	/// </summary>
	public class VsInstalledExtension {
		private object _Object;
		private string _Name;
		private string _Identifier;
		private string _Author;
		private Version _Version;
		private string _InstallPath;
		private VsInstalledExtensionState _State;

		public VsInstalledExtension(object obj) {
			_Object = obj;
			// Name, Identifier, Author and Version are read from the Header object, while
			// InstallPath and State are read from the extension itself. If Header comes back null,
			// each header read throws inside GetPropertyValue and yields null.
			object header = GetPropertyValue<object>(_Object, "Header");
			_Name = GetPropertyValue<string>(header, "Name");
			_Identifier = GetPropertyValue<string>(header, "Identifier");
			_Author = GetPropertyValue<string>(header, "Author");
			_Version = GetPropertyValue<Version>(header, "Version");
			_InstallPath = GetPropertyValue<string>(_Object, "InstallPath");
			object state = GetPropertyValue<object>(_Object, "State");
			// State is converted by name: the ToString text of the foreign enum value must match a
			// VsInstalledExtensionState member name, or Enum.Parse throws.
			_State = (VsInstalledExtensionState)Enum.Parse(typeof(VsInstalledExtensionState), state.ToString());
		}

		/// <summary>
		/// Looks up a public instance property by name and casts its value to T. A missing
		/// property, a null target or a value of another type all end in the catch, which logs and
		/// returns default(T) instead of throwing.
		/// </summary>
		private T GetPropertyValue<T>(object obj, string propertyName) {
			try {
				Type objType = obj.GetType();
				PropertyInfo info = objType.GetProperty(propertyName);
				object value = info.GetValue(obj, null);
				return (T)value;
			}
			catch (Exception e) {
				LogBase<Log>.SendException(e);
				return default(T);
			}
		}

		public string Name { get { return _Name; } }
		public string Identifier { get { return _Identifier; } }
		public string Author { get { return _Author; } }
		public Version Version { get { return _Version; } }
		public string InstallPath { get { return _InstallPath; } }
		public VsInstalledExtensionState State { get { return _State; } }
	}

	/// <summary>
	/// Reflective proxy over the service object, so this code needs no compile-time reference to
	/// the extension-manager assembly. Each public method calls the method of the same name on the
	/// wrapped object.
	/// </summary>
	public class VsExtensionManagerImpl {
		private object _Object;
		public VsExtensionManagerImpl(object obj) {
			_Object = obj;
		}

		/// <summary>
		/// Wraps every item in order. A null collection gives an empty list, and a null item
		/// becomes a null entry rather than being skipped.
		/// </summary>
		static IEnumerable<VsInstalledExtension> GetVsInstalledExtensions(IEnumerable extensions) {
			List<VsInstalledExtension> result = new List<VsInstalledExtension>();
			if (extensions == null)
				return result;
			foreach (object item in extensions) {
				result.Add(GetVsInstalledExtension(item));
			}
			return result;
		}

		private static VsInstalledExtension GetVsInstalledExtension(object extensionObj) {
			if (extensionObj == null)
				return null;
			return new VsInstalledExtension(extensionObj);
		}

		/// <summary>
		/// Resolves the overload that takes no arguments. On any reflection or invocation error the
		/// exception is logged and null is returned, which the callers' 'as IEnumerable' turns into
		/// an empty result.
		/// </summary>
		private object CallParameterLessMethod(object obj, string methodName) {
			try {
				Type type = obj.GetType();
				MethodInfo method = type.GetMethod(methodName, new Type[0]);
				object result = method.Invoke(_Object, null);
				return result;
			}
			catch (Exception e) {
				LogBase<Log>.SendException(e);
				return null;
			}

		}
		/// <summary>
		/// Picks the overload by the runtime types of the arguments, so a string argument selects a
		/// method taking string. Errors are logged and give null.
		/// </summary>
		private object CallMethod(object obj, string methodName, params object[] args) {
			try {
				Type type = obj.GetType();
				Type[] types = new Type[args.Length];
				for (int i = 0; i < args.Length; i++) {
					object arg = args[i];
					if (arg != null)
						types[i] = arg.GetType();
				}
				MethodInfo method = type.GetMethod(methodName, types);
				object result = method.Invoke(_Object, args);
				return result;
			}
			catch (Exception e) {
				LogBase<Log>.SendException(e);
				return null;
			}
		}
		public IEnumerable<VsInstalledExtension> GetInstalledExtensions() {
			IEnumerable Extensions = CallParameterLessMethod(_Object, "GetInstalledExtensions") as IEnumerable;
			return GetVsInstalledExtensions(Extensions);
		}
		public IEnumerable<VsInstalledExtension> GetEnabledExtensions() {
			IEnumerable Extensions = CallParameterLessMethod(_Object, "GetEnabledExtensions") as IEnumerable;
			return GetVsInstalledExtensions(Extensions);
		}		
		/// <summary>
		/// A null return from the call, whether the extension is absent or the call failed, yields
		/// null here.
		/// </summary>
		public VsInstalledExtension GetInstalledExtension(string identifier) {
			object obj = CallMethod(_Object, "GetInstalledExtension", identifier);
			return GetVsInstalledExtension(obj);
		}
	}

	/// <summary>
	/// Answers extension queries against Visual Studio's extension-manager service. The wrapper is
	/// resolved lazily and cached, and the product list from GetZenmeRixEnabledExtensions is cached
	/// for the object's lifetime. The installed and enabled lists are fetched fresh on each access.
	/// </summary>
	public class ExtensionManager10 : DevExpress.SolriNex.VSCore.IExtensionManager {
		private const string STR_SVsExtensionManagerGUID = "316F4DE6-3CA4-4f0d-B003-962D28F65238";
		private VsExtensionManagerImpl _VsExtensionManagerImpl;
		private List<VsInstalledExtension> _ZenmeRixEnabledExtensions;
		private Assembly RequestAssembly(string name, string version) {
			Assembly result = FindLoadedAssembly(name, version);
			if (result != null)
				return result;

			return Assembly.Load(String.Format("{0}, Version={1}", name, version));
		}
		private Assembly FindLoadedAssembly(string name, string version) {
			Assembly[] assemblies = AppDomain.CurrentDomain.GetAssemblies();
			foreach (Assembly item in assemblies) {
				AssemblyName assemblyName = item.GetName();
				if ((String.Compare(assemblyName.Name, name, true) == 0) && (assemblyName.Version.ToString() == version))
					return item;
			}
			return null;
		}


		/// <summary>
		/// Only a successful lookup is cached. When the type cannot be found, null is returned and
		/// the next access tries again.
		/// </summary>
		private VsExtensionManagerImpl VsExtensionManager {
			get {
				if (_VsExtensionManagerImpl != null)
					return _VsExtensionManagerImpl;
				Type type = null;
				string version = "10.0.0.0";
				if (VisualStudioServices.DTE.Version == "11.0")
					version = "11.0.0.0";
				Assembly assembly = RequestAssembly("Microsoft.VisualStudio.ExtensionManager", version);
				if (assembly != null)
					type = assembly.GetType("Microsoft.VisualStudio.ExtensionManager.IVsExtensionManager");
				if (type == null) {
					LogBase<Log>.SendError("Can not get VS extension manager");
					return null;
				}
				Guid SVsExtensionManagerGUID = new Guid(STR_SVsExtensionManagerGUID);
				// The service is queried with the interface type and the service GUID above, and
				// its result is wrapped as is.
				object result = VisualStudioServices.Query(type, SVsExtensionManagerGUID);
				_VsExtensionManagerImpl = new VsExtensionManagerImpl(result);
				return _VsExtensionManagerImpl;
			}
		}

		private VsInstalledExtension GetInstalledExtensionById(string identifier) {
			try {
				if (VsExtensionManager == null)
					return null;
				VsInstalledExtension extension = VsExtensionManager.GetInstalledExtension(identifier);
				return extension;
			}
			catch (Exception e) {
				LogBase<Log>.SendException(e);
				return null;
			}
		}

		/// <summary>
		/// True only when one entry matches all three values ignoring case. Entries with an empty
		/// identifier, author or name never match.
		/// </summary>
		private bool ListContains(List<VsInstalledExtension> list, string name, string identifier, string author) {
			if (list == null)
				return false;
			foreach (VsInstalledExtension item in list) {
				string testedIdentifier = item.Identifier;
				string testedAuthor = item.Author;
				string testedName = item.Name;
				if (String.IsNullOrEmpty(testedIdentifier) || String.IsNullOrEmpty(testedAuthor) || String.IsNullOrEmpty(testedName))
					continue;
				if (testedIdentifier.Equals(identifier, StringComparison.OrdinalIgnoreCase) &&
					testedAuthor.Equals(author, StringComparison.OrdinalIgnoreCase) &&
					testedName.Equals(name, StringComparison.OrdinalIgnoreCase))
					return true;
			}
			return false;
		}

		private List<VsInstalledExtension> InstalledExtensions {
			get {
				try {
					if (VsExtensionManager == null)
						return new List<VsInstalledExtension>();
					IEnumerable<VsInstalledExtension> list = VsExtensionManager.GetInstalledExtensions();
					List<VsInstalledExtension> result = new List<VsInstalledExtension>(list);
					return result;
				}
				catch (Exception e) {
					LogBase<Log>.SendException(e);
					// Returns null on failure, which ListContains treats as not found.
					return null;
				}
			}
		}

		private List<VsInstalledExtension> EnabledExtensions {
			get {
				try {
					if (VsExtensionManager == null)
						return new List<VsInstalledExtension>();
					IEnumerable<VsInstalledExtension> list = VsExtensionManager.GetEnabledExtensions();
					List<VsInstalledExtension> result = new List<VsInstalledExtension>(list);
					return result;
				}
				catch (Exception e) {
					LogBase<Log>.SendException(e);
					// Empty, as when there is no extension manager: GetExtension enumerates it.
					return new List<VsInstalledExtension>();
				}
			}
		}
		
		/// <summary>
		/// Accepts an extension only if its identifier starts with the literal below ignoring case,
		/// its author equals that literal exactly with case, and its name is one of
		/// PathConstants.ProductsNames. Any empty field rejects the entry.
		/// </summary>
		private bool IsRightHeader(VsInstalledExtension extension) {
			string identifier = extension.Identifier;
			string author = extension.Author;
			if (String.IsNullOrEmpty(identifier) || String.IsNullOrEmpty(author) || String.IsNullOrEmpty(extension.Name))
				return false;
			return identifier.StartsWith("DevExpress", StringComparison.OrdinalIgnoreCase) &&
				author == "DevExpress" &&
				PathConstants.ProductsNames.Contains(extension.Name);
		}
		

		public IVsixPluginExtensionService GetVsixPluginExtensionService() {
			return new VsixPluginExtensionService();
		}

		/// <summary>
		/// Any empty argument answers false without querying the service.
		/// </summary>
		public bool IsExtensionInstalled(string name, string identifier, string author) {
			if (String.IsNullOrEmpty(identifier) || String.IsNullOrEmpty(author) || String.IsNullOrEmpty(name))
				return false;
			return ListContains(InstalledExtensions, name, identifier, author);
		}

		public bool IsExtensionEnabled(string name, string identifier, string author) {
			if (String.IsNullOrEmpty(identifier) || String.IsNullOrEmpty(author) || String.IsNullOrEmpty(name))
				return false;
			return ListContains(EnabledExtensions, name, identifier, author);
		}

		/// <summary>
		/// The single-identifier overloads ask the service directly instead of scanning a list. A
		/// failed lookup counts as not installed.
		/// </summary>
		public bool IsExtensionInstalled(string identifier) {
			if (String.IsNullOrEmpty(identifier))
				return false;
			VsInstalledExtension extension = GetInstalledExtensionById(identifier);
			return extension != null;
		}

		public bool IsExtensionEnabled(string identifier) {
			if (String.IsNullOrEmpty(identifier))
				return false;
			VsInstalledExtension extension = GetInstalledExtensionById(identifier);
			// Only the Enabled state counts here; PendingEnable does not.
			return (extension != null) &&
				(extension.State == VsInstalledExtensionState.Enabled);
		}

		/// <summary>
		/// Returns the first enabled extension whose name equals product exactly, including case.
		/// Returns null when none matches or the list is empty.
		/// </summary>
		public VsInstalledExtension GetExtension(string product) {
			foreach (VsInstalledExtension extension in EnabledExtensions) {
				if (extension.Name == product)
					return extension;
			}
			return null;
		}

		public IEnumerable<VsInstalledExtension> GetZenmeRixEnabledExtensions() {
			// The empty list is stored before querying. If the manager is missing or the query
			// throws, that empty or partly filled list is what later calls return.
			if (_ZenmeRixEnabledExtensions == null) {
				_ZenmeRixEnabledExtensions = new List<VsInstalledExtension>();
				try {
					if (VsExtensionManager == null)
						return _ZenmeRixEnabledExtensions;
					IEnumerable<VsInstalledExtension> list = VsExtensionManager.GetEnabledExtensions();
					foreach (var extension in list) {
						if (IsRightHeader(extension))
							_ZenmeRixEnabledExtensions.Add(extension);
					}
				}
				catch (Exception e) {
					LogBase<Log>.SendException(e);
				}
			}
			return _ZenmeRixEnabledExtensions;
		}
	}

	/// <summary>
	/// Per-product settings stored as PackageConfig.xml in the product's install folder, read and
	/// written with XmlSerializer through the public fields.
	/// </summary>
	public class PackageConfig {
		public List<string> AutoLoadContexts;
		public string ProductName;

		const string STR_ConfigFile = "PackageConfig.xml";

		/// <summary>
		/// Empty when the folder is not given or does not exist; Serialize and DeSerialize both
		/// stop on an empty name.
		/// </summary>
		private static string GetFileName(string installPath) {
			if (String.IsNullOrEmpty(installPath) || !Directory.Exists(installPath))
				return String.Empty;
			return Path.Combine(installPath, STR_ConfigFile);
		}

		public static void Serialize(PackageConfig document, string installPath) {
			string fileName = GetFileName(installPath);
			if (String.IsNullOrEmpty(fileName))
				return;
			new FileIOPermission(FileIOPermissionAccess.Write, fileName).Demand();

			// The XML is built in memory as UTF-16, so FileUtilities.WriteFile is reached only
			// after serialization finished without error. Errors are logged.
			XmlTextWriter tw = new XmlTextWriter(new MemoryStream(), System.Text.Encoding.Unicode);
			try {
				tw.Formatting = System.Xml.Formatting.Indented;
				tw.WriteStartDocument();
				XmlSerializer xs = new XmlSerializer(typeof(PackageConfig));
				xs.Serialize(tw, document);
				tw.WriteEndDocument();
				tw.Flush();
				FileUtilities.WriteFile(fileName, tw.BaseStream);
			}
			catch (Exception e) {
				LogBase<Log>.SendException(e);
			}
			finally {
				tw.Close();
			}
		}

		/// <summary>
		/// Returns null for a missing folder, a missing file or unreadable XML, and callers treat
		/// null as having no config.
		/// </summary>
		public static PackageConfig DeSerialize(string installPath) {
			string fileName = GetFileName(installPath);
			if (String.IsNullOrEmpty(fileName))
				return null;
			new FileIOPermission(FileIOPermissionAccess.Read, fileName).Demand();
			if (!File.Exists(fileName))
				return null;
			try {
				using (FileStream fs = new FileStream(fileName, FileMode.Open, FileAccess.Read))
				using (TextReader reader = new StreamReader(fs)) {
					XmlSerializer xs = new XmlSerializer(typeof(PackageConfig));
					return (PackageConfig)xs.Deserialize(reader);
				}
			}
			catch (Exception e) {
				LogBase<Log>.SendException(e);
				return null;
			}
		}
	}

	/// <summary>
	/// Answers product and version questions from the enabled-extension list of the
	/// ExtensionManager10 registered as Manager.ExtensionManager.
	/// </summary>
	public class DXInfoProvider10 : IDXInfoProvider {
		ExtensionManager10 GetExtensionManager10() {
			// The 'as' cast gives null when the registered manager is another implementation.
			return DevExpress.SolriNex.VSCore.Manager.ExtensionManager as ExtensionManager10;
		}

		private VsInstalledExtension GetExtension(string product) {
			ExtensionManager10 extensionManager = GetExtensionManager10();
			VsInstalledExtension extension = extensionManager.GetExtension(product);
			return extension;
		}

		public string GetZenmeRixInstallPath(int majorVersion, int minorVersion) {
			VsInstalledExtension extension = GetExtension("ZenmeRix");
			// Both major and minor must match, e.g. an extension at 11.2.x matches (11, 2) but not
			// (11, 1).
			if ((extension != null) && extension.Version.Major == majorVersion && extension.Version.Minor == minorVersion)
				return extension.InstallPath;
			return String.Empty;
		}
		public string GetZenmeRixInstallPath() {
			return GetInstallPath("ZenmeRix");
		}

		public string GetInstallPath(string product) {
			VsInstalledExtension extension = GetExtension(product);
			if (extension == null)
				return String.Empty;
			return extension.InstallPath;
		}

		public string[] GetInstalledZenmeRixVersions() {
			VsInstalledExtension extension = GetExtension("ZenmeRix");
			if (extension != null)
				return new string[] { extension.Version.ToString() };
			return new string[0];
		}

		public string[] GetInstalledProducts() {
			var list = new List<string>();
			ExtensionManager10 extensionManager = GetExtensionManager10();
			foreach (VsInstalledExtension extension in extensionManager.GetZenmeRixEnabledExtensions()) {
				list.Add(extension.Name);
			}
			return list.ToArray();
		}

		public bool IsVersionActive(string version) {
			Version ver = new Version(version);
			VsInstalledExtension extension = GetExtension("ZenmeRix");
			return (extension != null) && (extension.Version == ver) && (extension.State == VsInstalledExtensionState.Enabled || extension.State == VsInstalledExtensionState.PendingEnable);
		}

		/// <summary>
		/// Returns null when no product is found, and otherwise an array that may be empty. A
		/// product's contexts are used only when its config's ProductName matches the product
		/// ignoring case. Contexts repeated across products appear once, in first-seen order.
		/// </summary>
		public string[] GetAutoLoadContexts() {
			string[] installedProducts = GetInstalledProducts();
			if ((installedProducts == null) || (installedProducts.Length == 0))
				return null;
			List<string> result = new List<string>();
			for (int i = 0; i < installedProducts.Length; i++) {
				string productName = installedProducts[i];
				if (String.IsNullOrEmpty(productName))
					continue;
				string installPath = GetInstallPath(productName);
				PackageConfig config = PackageConfig.DeSerialize(installPath);
				if ((config != null) && (String.Compare(config.ProductName, productName, true) == 0)) {
					foreach (string loadContext in config.AutoLoadContexts) {
						if (!result.Contains(loadContext))
							result.Add(loadContext);
					}
				}
			}
			return result.ToArray();
		}

		/// <summary>
		/// True when an enabled product named by the literal in GetZenmeRixInstallPath has a
		/// non-empty install path.
		/// </summary>
		public bool Valid {
			get {
				string coreInstallPath = GetZenmeRixInstallPath();
				return !String.IsNullOrEmpty(coreInstallPath);
			}
		}
	}
}
