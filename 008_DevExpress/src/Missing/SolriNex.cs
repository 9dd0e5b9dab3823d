// Stand-in of the add-in's static facade SolriNex: the load state, the host (DTE), the loader engine and the
// core's services, each created once; the sub-services hold only the members the core calls.
using System;
using System.Collections.Specialized;
using System.IO;
using System.Text;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	public static class SolriNex {
		static SolriNexState _State = SolriNexState.Unloaded;
		static readonly OptionsServices _Options = new OptionsServices();
		static readonly PlugInExtensionServices _PlugInExtensions = new PlugInExtensionServices();
		static readonly SolutionServices _Solution = new SolutionServices();
		static readonly NavigationServices _Navigation = new NavigationServices();
		static readonly StringProviderServices _Strings = new StringProviderServices();
		static readonly StateServices _States = new StateServices();
		static readonly DynamicListProviderServices _DynamicLists = new DynamicListProviderServices();
		static readonly WizardsServices _Wizards = new WizardsServices();
		static readonly DebuggerServices _Debugger = new DebuggerServices();
		static readonly InterfaceRegistration _Interfaces = new InterfaceRegistration();
		static readonly TextCommandServices _TextCommands = new TextCommandServices();
		static readonly ConstantServices _Constants = new ConstantServices();
		static readonly StrUtilServices _StrUtil = new StrUtilServices();
		static readonly FileServices _File = new FileServices();
		static readonly VSSettingsServices _VSSettings = new VSSettingsServices();
		static readonly WindowServices _Windows = new WindowServices();
		static readonly EditorIdleServices _EditorIdleMonitor = new EditorIdleServices();
		static readonly DocumentServices _Documents = new DocumentServices();
		static readonly SourceServices _Source = new SourceServices();
		static readonly LanguageServices _Language = new LanguageServices();
		static readonly ColorServices _Color = new ColorServices();
		static readonly RefactoringServices _Refactoring = new RefactoringServices();
		static readonly CommandServices _Command = new CommandServices();
		static readonly ContextServices _Context = new ContextServices();

		/// <summary>
		/// Set by the loader as it loads and unloads the add-in.
		/// </summary>
		public static SolriNexState State {
			get { return _State; }
			internal set { _State = value; }
		}
		public static bool IsLoaded { get { return _State == SolriNexState.Loaded; } }
		public static bool IsUnloaded { get { return _State == SolriNexState.Unloaded; } }
		/// <summary>
		/// True while the add-in is loaded because an auto-load UI context became active.
		/// </summary>
		public static bool LoadedAsAutoLoadContext { get; internal set; }
		/// <summary>True once the loader has handed the host and its engine to the core.</summary>
		public static bool Initialized { get { return ApplicationObject != null && LoaderEngine != null; } }
		/// <summary>The host's automation object, set by the loader.</summary>
		public static EnvDTE.DTE ApplicationObject { get; internal set; }
		/// <summary>The loader that receives plug-in extensions and demand-loaded items.</summary>
		public static ILoaderEngine LoaderEngine { get; internal set; }

		public static OptionsServices Options { get { return _Options; } }
		public static PlugInExtensionServices PlugInExtensions { get { return _PlugInExtensions; } }
		public static SolutionServices Solution { get { return _Solution; } }
		public static NavigationServices Navigation { get { return _Navigation; } }
		public static StringProviderServices Strings { get { return _Strings; } }
		public static StateServices States { get { return _States; } }
		public static DynamicListProviderServices DynamicLists { get { return _DynamicLists; } }
		public static WizardsServices Wizards { get { return _Wizards; } }
		public static DebuggerServices Debugger { get { return _Debugger; } }
		public static InterfaceRegistration Interfaces { get { return _Interfaces; } }
		public static TextCommandServices TextCommands { get { return _TextCommands; } }
		public static ConstantServices Constants { get { return _Constants; } }
		public static StrUtilServices StrUtil { get { return _StrUtil; } }
		public static FileServices File { get { return _File; } }
		public static VSSettingsServices VSSettings { get { return _VSSettings; } }
		public static WindowServices Windows { get { return _Windows; } }
		public static EditorIdleServices EditorIdleMonitor { get { return _EditorIdleMonitor; } }
		public static DocumentServices Documents { get { return _Documents; } }
		public static SourceServices Source { get { return _Source; } }
		public static LanguageServices Language { get { return _Language; } }
		public static ColorServices Color { get { return _Color; } }
		public static RefactoringServices Refactoring { get { return _Refactoring; } }
		public static CommandServices Command { get { return _Command; } }
		public static ContextServices Context { get { return _Context; } }

		/// <summary>The services in the order the loader initializes them.</summary>
		internal static IService[] Services {
			get {
				return new IService[] { _Interfaces, _PlugInExtensions, _Solution, _Navigation, _Strings, _States, _DynamicLists, _Wizards, _Debugger };
			}
		}
	}

	/// <summary>The loader as the core sees it.</summary>
	public interface ILoaderEngine {
		void RegisterDemandableItem(DemandType demandType, string name);
		DemandResult DemandService(string name);
		DemandResult Demand(DemandType demandType, string name);
		void RegisterPlugInExtension(PlugInExtension extension);
	}

	public class TextCommandServices {
		/// <summary>A text command as it stands in a template: «Name(arg1,arg2)».</summary>
		public string Format(string name, params string[] args) {
			StringBuilder result = new StringBuilder();
			result.Append(SolriNex.Constants.TextCommandBegin).Append(name);
			if (args != null && args.Length > 0)
				result.Append('(').Append(string.Join(",", args)).Append(')');
			result.Append(SolriNex.Constants.TextCommandEnd);
			return result.ToString();
		}
	}
	public class ConstantServices {
		public char TextCommandBegin { get { return '«'; } }
		public char TextCommandEnd { get { return '»'; } }
	}
	public class StrUtilServices {
		public bool CharIn(char c, string chars) {
			return chars != null && chars.IndexOf(c) >= 0;
		}
		public bool IsNullOrEmpty(string text) {
			return string.IsNullOrEmpty(text);
		}
		public string JoinLines(StringCollection lines) {
			StringBuilder result = new StringBuilder();
			for (int i = 0; i < lines.Count; i++) {
				if (i > 0)
					result.Append("\r\n");
				result.Append(lines[i]);
			}
			return result.ToString();
		}
	}
	public class FileServices {
		public StringCollection ReadTextFile(string fileName) {
			StringCollection result = new StringCollection();
			result.AddRange(System.IO.File.ReadAllLines(fileName));
			return result;
		}
		public void WriteTextFile(string fileName, StringCollection lines) {
			string[] text = new string[lines.Count];
			lines.CopyTo(text, 0);
			System.IO.File.WriteAllLines(fileName, text);
		}
		public void WriteTextFile(string fileName, string text) {
			System.IO.File.WriteAllText(fileName, text);
		}
	}
	public class VSSettingsServices {
		public event EventHandler VSThemeChanged;
		/// <summary>The host's version: DTE.Version ("9.0", "10.0", ...).</summary>
		public VisualStudioVersion Version {
			get {
				EnvDTE.DTE dte = SolriNex.ApplicationObject;
				if (dte == null)
					return VisualStudioVersion.Unknown;
				switch (dte.Version) {
					case "7.0": return VisualStudioVersion.VS2002;
					case "7.1": return VisualStudioVersion.VS2003;
					case "8.0": return VisualStudioVersion.VS2005;
					case "9.0": return VisualStudioVersion.VS2008;
					case "10.0": return VisualStudioVersion.VS2010;
					case "11.0": return VisualStudioVersion.VS2012;
					default: return VisualStudioVersion.Unknown;
				}
			}
		}
		public bool VersionAtLeast(VisualStudioVersion version) {
			return Version >= version;
		}
		public bool IsDarkThemeEnabled() {
			return false;
		}
		internal void OnVSThemeChanged() {
			if (VSThemeChanged != null)
				VSThemeChanged(this, EventArgs.Empty);
		}
	}
	public class WindowServices {
		public bool IsCodeWindow(EnvDTE.Window window) {
			return window != null && window.Document != null && window.Document.Object("TextDocument") != null;
		}
		public bool IsDesigner(EnvDTE.Window window) {
			return window != null && window.Document != null && !IsCodeWindow(window);
		}
		public bool IsHTMLCodeWindow(EnvDTE.Window window) {
			return IsCodeWindow(window) && IsHtmlFile(window.Document.FullName);
		}
		public bool IsHTMLDesigner(EnvDTE.Window window) {
			return IsDesigner(window) && IsHtmlFile(window.Document.FullName);
		}
		static bool IsHtmlFile(string fileName) {
			string extension = Path.GetExtension(fileName ?? string.Empty).ToLowerInvariant();
			return extension == ".htm" || extension == ".html" || extension == ".aspx" || extension == ".ascx";
		}
	}
	/// <summary>The timer that raises EditorIdle; closing documents hold it off.</summary>
	public class EditorIdleServices {
		int _DisableCount;
		public void DisableIdleTimer() {
			_DisableCount++;
		}
		public void ResumeIdleTimer() {
			if (_DisableCount > 0)
				_DisableCount--;
		}
		public bool IsIdleTimerEnabled { get { return _DisableCount == 0; } }
	}
	public class DocumentServices {
		public TextDocument ActiveTextDocument { get; internal set; }
		public TextView ActiveTextView { get { return ActiveTextDocument == null ? null : ActiveTextDocument.ActiveView; } }
	}
	public class SourceServices {
		public SolutionElement ActiveSolution { get; internal set; }
	}
	public class LanguageServices {
		public string Active {
			get {
				TextDocument document = SolriNex.Documents.ActiveTextDocument;
				return document == null ? string.Empty : document.Language;
			}
		}
		public bool IsCSharp(string language) {
			return string.Equals(language, "CSharp", StringComparison.OrdinalIgnoreCase);
		}
		public bool IsBasic(string language) {
			return string.Equals(language, "Basic", StringComparison.OrdinalIgnoreCase);
		}
	}
	public class ColorServices {
		public static IColorSchemesEngine Engine { get; set; }
		readonly System.Collections.Generic.Dictionary<string, ColorSettingGroup> _Groups = new System.Collections.Generic.Dictionary<string, ColorSettingGroup>();
		public ColorSettingGroup GetColorSettingGroup(string name) {
			ColorSettingGroup result;
			_Groups.TryGetValue(name, out result);
			return result;
		}
		public void Save(ColorSettingGroup group) {
			_Groups[group.Name] = group;
		}
	}
	public class RefactoringServices {
		public static IRefactoringEngine Engine { get; set; }
		public bool SuppressActionHints { get; set; }
		public bool IsSmartTagActive { get { return false; } }
		public void HideSmartTag() { }
	}
	public class CommandServices {
		/// <summary>Runs a host command by name (DTE.ExecuteCommand); false when the host refuses it.</summary>
		public bool Execute(string name) {
			try {
				SolriNex.ApplicationObject.ExecuteCommand(name, string.Empty);
				return true;
			}
			catch (Exception) {
				return false;
			}
		}
	}
	public class ContextServices {
		public bool Satisfied(string context) {
			return string.IsNullOrEmpty(context);
		}
	}
}

namespace DevExpress.SolriNex.Common {
	/// <summary>What the loader answers to a demand.</summary>
	public enum DemandResult { Failed, Fail = Failed, DLM, Loaded }
}
