// The core's small infrastructure that its files call and no file declares: extension helpers over strings and
// the host's project items, the host's command names and registry root, default font-and-colour settings,
// system colours, launcher contracts, and the structural parser's registrations (ParserServices, 013).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	/// <summary>String helpers the core calls by their class name.</summary>
	public static class StrUtil {
		public static bool IsNullOrEmpty(string text) {
			return string.IsNullOrEmpty(text);
		}
	}
	public static class StringExtensions {
		/// <summary>The path with a directory separator at its end.</summary>
		public static string AddDirSeparatorIfNeed(this string path) {
			if (string.IsNullOrEmpty(path) || path.EndsWith(Path.DirectorySeparatorChar.ToString()) || path.EndsWith(Path.AltDirectorySeparatorChar.ToString()))
				return path;
			return path + Path.DirectorySeparatorChar;
		}
	}
	public static class ProjectItemExtensions {
		/// <summary>True for an item that is a file on disk (not a folder, a sub-project or a virtual item).</summary>
		public static bool IsPhysicalFile(this EnvDTE.ProjectItem item) {
			if (item == null)
				return false;
			try {
				return item.Kind == EnvDTE.Constants.vsProjectItemKindPhysicalFile || item.FileCount > 0 && File.Exists(item.get_FileNames(1));
			}
			catch (Exception) {
				return false;
			}
		}
	}

	/// <summary>Element-tree members the core calls (arrays of ranges, ranges bound to a document's text, 013's services).</summary>
	public static class CoreTreeMembers {
		static readonly Dictionary<SourceRange, DevExpress.SolriNex.Core.Replacement.BindedRange> _Bindings = new Dictionary<SourceRange, DevExpress.SolriNex.Core.Replacement.BindedRange>();
		extension(SourceRange range) {
			/// <summary>The number of lines the range spans.</summary>
			public int Height { get { return range.End.Line - range.Start.Line + 1; } }
		}
		/// <summary>A range that follows the document's text as it is edited, until its binding is removed.</summary>
		extension(ref SourceRange range) {
			public void BindToCode(TextDocument document) {
				if (document == null || range.IsEmpty)
					return;
				_Bindings[range] = new DevExpress.SolriNex.Core.Replacement.BindedRange(document.TextBuffer, range);
			}
			public bool IsBoundToCode { get { return _Bindings.ContainsKey(range); } }
			/// <summary>Ends the binding; the range takes the place its text now has.</summary>
			public void RemoveBinding() {
				DevExpress.SolriNex.Core.Replacement.BindedRange binded;
				if (!_Bindings.TryGetValue(range, out binded))
					return;
				_Bindings.Remove(range);
				range = binded.Range;
			}
		}

		extension(SourceRange[] ranges) {
			public int Count { get { return ranges == null ? 0 : ranges.Length; } }
		}

		/// <summary>The tree's script blocks are HTML tags (an HtmlScriptDefinition); their code is the inner range.</summary>
		extension(LanguageElementType) {
			public static LanguageElementType HtmlScriptDefinition { get { return LanguageElementType.HtmlTag; } }
		}
		extension(HtmlScriptDefinition script) {
			public SourceRange InnerRange { get { return script.CodeRange; } }
		}

		/// <summary>Registrations of the core's services with the structural parser.</summary>
		extension(ParserServices) {
			public static ISolutionService SolutionService { get { return _SolutionService; } }
			public static ISynchronizationService SynchronizationService { get { return _SynchronizationService; } }
			public static void RegisterSolutionService(ISolutionService service) {
				_SolutionService = service;
			}
			public static void UnregisterSolutionService() {
				_SolutionService = null;
			}
			public static void RegisterSynchronizationService(ISynchronizationService service) {
				_SynchronizationService = service;
			}
			public static void UnregisterSynchronizationService() {
				_SynchronizationService = null;
			}
		}
		extension(IProjectElement project) {
			/// <summary>The type or member of the project's files whose full name is the name (a project of source files).</summary>
			public LanguageElement FindElementByFullName(string fullName) {
				ProjectElement element = project as ProjectElement;
				return element == null ? null : element.FindElementByFullName(fullName);
			}
		}
		extension(ProjectElement project) {
			/// <summary>The type or member of the project's files whose full name (Namespace.Type.Member) is the name.</summary>
			public LanguageElement FindElementByFullName(string fullName) {
				if (string.IsNullOrEmpty(fullName))
					return null;
				foreach (LanguageElement file in project.Nodes)
					foreach (LanguageElement element in file.AllDescendants())
						if ((element is ITypeElement || element is IMemberElement) && element.FullName == fullName)
							return element;
				return null;
			}
			/// <summary>The framework the project targets (its TargetFrameworkVersion and profile).</summary>
			public DevExpress.ZenmeRix.Common.FrameworkVersion TargetFramework {
				get {
					string version = ReadProjectProperty(project, "TargetFrameworkVersion");
					bool client = string.Equals(ReadProjectProperty(project, "TargetFrameworkProfile"), "Client", StringComparison.OrdinalIgnoreCase);
					switch (version) {
						case "v2.0": return DevExpress.ZenmeRix.Common.FrameworkVersion.v2_0;
						case "v3.0": return DevExpress.ZenmeRix.Common.FrameworkVersion.v3_0;
						case "v3.5": return client ? DevExpress.ZenmeRix.Common.FrameworkVersion.v3_5_Client : DevExpress.ZenmeRix.Common.FrameworkVersion.v3_5;
						case "v4.0": return client ? DevExpress.ZenmeRix.Common.FrameworkVersion.v4_0_Client : DevExpress.ZenmeRix.Common.FrameworkVersion.v4_0;
						case "v4.5": return DevExpress.ZenmeRix.Common.FrameworkVersion.v4_5;
						default: return DevExpress.ZenmeRix.Common.FrameworkVersion.Unknown;
					}
				}
			}
			/// <summary>The project's type GUIDs (its ProjectTypeGuids, separated by ';').</summary>
			public string ProjectTypeGuids { get { return ReadProjectProperty(project, "ProjectTypeGuids") ?? string.Empty; } }
		}
		/// <summary>The value of the first element of that name in the project file; null when there is none.</summary>
		static string ReadProjectProperty(ProjectElement project, string name) {
			if (string.IsNullOrEmpty(project.FilePath) || !File.Exists(project.FilePath))
				return null;
			try {
				System.Xml.XmlDocument document = new System.Xml.XmlDocument();
				document.Load(project.FilePath);
				foreach (System.Xml.XmlElement element in document.GetElementsByTagName(name))
					return element.InnerText.Trim();
			}
			catch (System.Xml.XmlException) {
			}
			return null;
		}

		extension(ITypeElement type) {
			/// <summary>The type's member of that name (the first, for overloads).</summary>
			public IMemberElement FindMember(string name) {
				foreach (IElement element in type.Nodes) {
					IMemberElement member = element as IMemberElement;
					if (member != null && !(member is ITypeElement) && member.Name == name)
						return member;
				}
				return null;
			}
		}

		extension(IMethodElement method) {
			/// <summary>True for a program's entry point: a static method named Main.</summary>
			public bool IsMainProcedure() {
				return method != null && method.IsStatic && method.Name == "Main";
			}
		}

		static ISolutionService _SolutionService;
		static ISynchronizationService _SynchronizationService;

		extension(SourceModelUtils) {
			/// <summary>The name as reflection writes it: no verbatim '@', no VB brackets, no type arguments.</summary>
			public static string CleanUpName(string name) {
				if (string.IsNullOrEmpty(name))
					return name;
				string result = name.TrimStart('@');
				if (result.StartsWith("[") && result.EndsWith("]"))
					result = result.Substring(1, result.Length - 2);
				int generic = result.IndexOf('<');
				if (generic < 0)
					generic = result.IndexOf("(Of ", StringComparison.OrdinalIgnoreCase);
				return generic > 0 ? result.Substring(0, generic) : result;
			}
		}
	}

	/// <summary>The flags of a font-and-colour item (FONTFLAGS).</summary>
	[Flags]
	public enum FontAndColorFlags : uint {
		None = 0,
		Bold = 1,
		StrikeThrough = 2,
		BoldIsInherited = 0x10000
	}

	/// <summary>The host's default colours of the editor's items, for items no category defines.</summary>
	public static class DefaultFontAndColorSettings {
		static readonly Dictionary<string, FontAndColorSetting> _Settings = new Dictionary<string, FontAndColorSetting>(StringComparer.OrdinalIgnoreCase);
		static DefaultFontAndColorSettings() {
			Add("Plain Text", Color.Black, Color.White, false);
			Add("Selected Text", Color.White, Color.FromArgb(0x33, 0x99, 0xFF), false);
			Add("Comment", Color.Green, Color.White, false);
			Add("Keyword", Color.Blue, Color.White, false);
			Add("String", Color.FromArgb(0xA3, 0x15, 0x15), Color.White, false);
			Add("Number", Color.Black, Color.White, false);
			Add("Identifier", Color.Black, Color.White, false);
			Add("Line Numbers", Color.FromArgb(0x2B, 0x91, 0xAF), Color.White, false);
			Add("Preprocessor Keyword", Color.Blue, Color.White, false);
			Add("XML Doc Comment", Color.Green, Color.White, false);
			Add("XML Doc Tag", Color.Gray, Color.White, false);
			Add("User Types", Color.FromArgb(0x2B, 0x91, 0xAF), Color.White, false);
			Add("User Types(Delegates)", Color.FromArgb(0x2B, 0x91, 0xAF), Color.White, false);
			Add("User Types(Interfaces)", Color.FromArgb(0x2B, 0x91, 0xAF), Color.White, false);
			Add("User Types(Enums)", Color.FromArgb(0x2B, 0x91, 0xAF), Color.White, false);
			Add("User Types(Value types)", Color.FromArgb(0x2B, 0x91, 0xAF), Color.White, false);
			Add("HTML Element Name", Color.Maroon, Color.White, false);
			Add("HTML Tag Delimiter", Color.Blue, Color.White, false);
			Add("HTML Attribute Name", Color.Red, Color.White, false);
			Add("HTML Attribute Value", Color.Blue, Color.White, false);
			Add("HTML String", Color.Blue, Color.White, false);
			Add("HTML Comment", Color.Green, Color.White, false);
			Add("HTML Server-Side Script", Color.Black, Color.Yellow, false);
			Add("HTML Entity", Color.Red, Color.White, false);
			Add("CSS Selector", Color.Maroon, Color.White, false);
			Add("CSS Property Name", Color.Red, Color.White, false);
			Add("CSS Property Value", Color.Blue, Color.White, false);
			Add("CSS String Value", Color.FromArgb(0xA3, 0x15, 0x15), Color.White, false);
			Add("CSS Comment", Color.Green, Color.White, false);
			Add("CSS Keyword", Color.Blue, Color.White, false);
			Add("Indicator Margin", Color.Black, Color.FromArgb(0xF0, 0xF0, 0xF0), false);
		}
		static void Add(string name, Color foreground, Color background, bool bold) {
			_Settings[name] = new FontAndColorSetting(name, foreground, background, bold);
		}
		/// <summary>The default of the named item; Plain Text's for an item without one.</summary>
		public static FontAndColorSetting ByName(string name) {
			FontAndColorSetting result;
			if (name != null && _Settings.TryGetValue(name, out result))
				return result;
			return _Settings["Plain Text"];
		}
	}

	/// <summary>The host's registry root (Software\Microsoft\VisualStudio\version).</summary>
	public static class ShellUtils {
		public static string GetRegistryRoot() {
			EnvDTE.DTE dte = SolriNex.ApplicationObject;
			return @"Software\Microsoft\VisualStudio\" + (dte == null ? "10.0" : dte.Version);
		}
	}


	/// <summary>The host's commands by name: DTE.Commands gives each command's group and id.</summary>
	public static class VsCmdNameMapping {
		/// <summary>0 when the host knows the command (group and id are set), else a failure code.</summary>
		public static int MapNameToGUIDID(string name, out Guid group, out uint id) {
			group = Guid.Empty;
			id = 0;
			EnvDTE.DTE dte = SolriNex.ApplicationObject;
			if (dte == null || string.IsNullOrEmpty(name))
				return DevExpress.ZenmeRix.Win32.HResult.E_INVALIDARG;
			try {
				EnvDTE.Command command = dte.Commands.Item(name, -1);
				if (command == null)
					return DevExpress.ZenmeRix.Win32.HResult.E_FAIL;
				group = new Guid(command.Guid);
				id = (uint)command.ID;
				return DevExpress.ZenmeRix.Win32.HResult.S_OK;
			}
			catch (Exception) {
				return DevExpress.ZenmeRix.Win32.HResult.E_FAIL;
			}
		}
	}
	/// <summary>The host's Refactor.Rename command.</summary>
	public static class VsRenameCommand {
		const string STR_Name = "Refactor.Rename";
		public static bool IsAvailable {
			get {
				Guid group;
				uint id;
				return VsCmdNameMapping.MapNameToGUIDID(STR_Name, out group, out id) == 0;
			}
		}
		public static int GetCommandID() {
			Guid group;
			uint id;
			VsCmdNameMapping.MapNameToGUIDID(STR_Name, out group, out id);
			return (int)id;
		}
	}

	/// <summary>The wizards' launcher of the New Plug-in wizard.</summary>
	public interface INewPlugInLauncher {
		void Launch(EnvDTE.DTE applicationObject);
	}

	/// <summary>Saves the changed buffers of a linked change before its files are let go.</summary>
	public static class SaveItemsDialog {
		public static void SaveBuffers(TextBuffer[] buffers) {
			if (buffers == null)
				return;
			foreach (TextBuffer buffer in buffers)
				if (buffer.WindowCount > 0 && !buffer.Document.Saved)
					buffer.Document.Save(null);
		}
	}

	/// <summary>The user's choice of which providers are on (Options: providers list): all are, unless turned off.</summary>
	public static class ProvidersListOptions {
		const string STR_Section = "Navigation";
		public static bool IsNavigationEnabled(string providerName) {
			using (DecoupledStorage storage = SolriNex.Options.GetStorage("Core", "ProvidersList"))
				return storage.ReadBoolean(STR_Section, providerName ?? string.Empty, true);
		}
	}

	public static class IssueServices {
		public static ICodeSmellEngine Engine { get; set; }
		public static ICodeIssuesProcessEngine CodeIssuesProcessEngine { get; set; }
	}
}

namespace DevExpress.SolriNex.Common {
	/// <summary>The version of the host the add-in runs in.</summary>
	public static class VisualStudioManager {
		public static VisualStudioVersion Version { get { return DevExpress.SolriNex.Core.SolriNex.VSSettings.Version; } }
	}
}

namespace DevExpress.ZenmeRix.Common {
	public enum FrameworkVersion { Unknown, v2_0, v3_0, v3_5, v3_5_Client, v4_0, v4_0_Client, v4_5 }
}
