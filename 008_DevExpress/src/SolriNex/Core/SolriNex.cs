// Stand-in of the add-in's static facade SolriNex: the load state, the host (DTE), the loader engine and the
// core's services, each created once; the sub-services hold only the members the core calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.IO;
using System.Text;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;
using DevExpress.ZenmeRix.Undo;

namespace DevExpress.SolriNex.Core {
	public static partial class SolriNex {
		static SolriNexState _State = SolriNexState.Unloaded;
		// First: the other services' fields are initialized from these.
		static readonly ConstantServices _Constants = new ConstantServices();
		static readonly StrUtilServices _StrUtil = new StrUtilServices();
		static readonly TextCommandServices _TextCommands = new TextCommandServices();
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
		static readonly SynchronizationService _Synchronization = new SynchronizationService();
		static readonly FileServices _File = new FileServices();
		static readonly VSSettingsServices _VSSettings = new VSSettingsServices();
		static readonly WindowServices _Windows = new WindowServices();
		static readonly EditorIdleServices _EditorIdleMonitor = new EditorIdleServices();
		static readonly TextBufferServices _TextBuffers = new TextBufferServices();
		static readonly DocumentServices _Documents = new DocumentServices();
		static readonly SourceServices _Source = new SourceServices();
		static readonly LanguageServices _Language = new LanguageServices();
		static readonly ColorServices _Color = new ColorServices();
		static readonly RefactoringServices _Refactoring = new RefactoringServices();
		static readonly CommandServices _Command = new CommandServices();
		static readonly ContextServices _Context = new ContextServices();
		static readonly HintsServices _Hints = new HintsServices();
		static readonly SmartTagServices _SmartTags = new SmartTagServices();
		static readonly ContentServices _Content = new ContentServices();
		static readonly LinkedIdentifiersServices _LinkedIdentifiers = new LinkedIdentifiersServices();
		static readonly ProjectServices _Project = new ProjectServices();
		static readonly CriteriaServices _Criteria = new CriteriaServices();
		static readonly KeyServices _Key = new KeyServices();
		static readonly CodeStyleSettingsServices _CodeStyle = new CodeStyleSettingsServices();
		static readonly UndoMonitor _UndoMonitor = new UndoMonitor();
		static readonly ToolWindowsServices _ToolWindows = new ToolWindowsServices();
		static readonly EditPointServices _EditPoints = new EditPointServices();
		static readonly GraphicsServices _Graphics = new GraphicsServices();
		static readonly TextClassificationServices _TextClassification = new TextClassificationServices();
		static readonly MenuServices _Menus = new MenuServices();
		static readonly QuickLaunch.QuickLaunchIntegrationService _QuickLaunchIntegration = new QuickLaunch.QuickLaunchIntegrationService();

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
		public static EnvDTE.DTE ApplicationObject { get; private set; }
		/// <summary>The loader that receives plug-in extensions and demand-loaded items.</summary>
		public static ILoaderEngine LoaderEngine { get; private set; }
		/// <summary>The host's main window, the owner of the core's message boxes.</summary>
		public static System.Windows.Forms.IWin32Window IDE {
			get {
				IntPtr handle = ApplicationObject == null || ApplicationObject.MainWindow == null ? IntPtr.Zero : (IntPtr)ApplicationObject.MainWindow.HWnd;
				return handle == IntPtr.Zero ? null : new HostWindow(handle);
			}
		}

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
		public static SynchronizationService Synchronization { get { return _Synchronization; } }
		public static TextCommandServices TextCommands { get { return _TextCommands; } }
		public static ConstantServices Constants { get { return _Constants; } }
		public static StrUtilServices StrUtil { get { return _StrUtil; } }
		public static FileServices File { get { return _File; } }
		public static VSSettingsServices VSSettings { get { return _VSSettings; } }
		public static WindowServices Windows { get { return _Windows; } }
		public static EditorIdleServices EditorIdleMonitor { get { return _EditorIdleMonitor; } }
		public static TextBufferServices TextBuffers { get { return _TextBuffers; } }
		public static DocumentServices Documents { get { return _Documents; } }
		public static SourceServices Source { get { return _Source; } }
		public static LanguageServices Language { get { return _Language; } }
		public static ColorServices Color { get { return _Color; } }
		public static RefactoringServices Refactoring { get { return _Refactoring; } }
		public static CommandServices Command { get { return _Command; } }
		public static ContextServices Context { get { return _Context; } }
		public static HintsServices Hints { get { return _Hints; } }
		public static SmartTagServices SmartTags { get { return _SmartTags; } }
		public static ContentServices Content { get { return _Content; } }
		public static LinkedIdentifiersServices LinkedIdentifiers { get { return _LinkedIdentifiers; } }
		public static ProjectServices Project { get { return _Project; } }
		public static CriteriaServices Criteria { get { return _Criteria; } }
		public static KeyServices Key { get { return _Key; } }
		public static CodeStyleSettingsServices CodeStyle { get { return _CodeStyle; } }
		public static ToolWindowsServices ToolWindows { get { return _ToolWindows; } }
		public static EditPointServices EditPoints { get { return _EditPoints; } }
		public static GraphicsServices Graphics { get { return _Graphics; } }
		public static TextClassificationServices TextClassification { get { return _TextClassification; } }
		internal static UndoMonitor UndoMonitor { get { return _UndoMonitor; } }
		public static MenuServices Menus { get { return _Menus; } }
		/// <summary>The actions registered as the add-in's commands.</summary>
		public static Action[] Actions { get { return _Command.Actions; } }
		/// <summary>Opens the address in the host's web browser.</summary>
		public static void ShowURL(string url) {
			ApplicationObject.ItemOperations.Navigate(url, EnvDTE.vsNavigateOptions.vsNavigateOptionsDefault);
		}

		/// <summary>The services in the order the loader initializes them.</summary>
		internal static IService[] Services {
			get {
				return new IService[] { _Interfaces, _Synchronization, _PlugInExtensions, _Solution, _Navigation, _Strings, _States, _DynamicLists, _Wizards, _Debugger, _Menus, _QuickLaunchIntegration };
			}
		}

		/// <summary>
		/// Called by the loader as the add-in loads: the host and the loader join the core, the services and
		/// monitors start and the host's events are hooked.
		/// </summary>
		internal static void Initialize(EnvDTE.DTE applicationObject, ILoaderEngine loaderEngine) {
			ApplicationObject = applicationObject;
			LoaderEngine = loaderEngine;
			foreach (IService service in Services)
				service.InitializeService(InitializeCause.Connect);
			foreach (IService service in Services)
				service.LoaderEngineRegistered();
			_UndoMonitor.InitializeMonitor(InitializeCause.Connect);
			EventNexus.StartVSEvents(applicationObject);
			_TextViews.Start();
			_EditorIdleMonitor.Start();
		}
		/// <summary>Called by the loader as the add-in unloads: the reverse of Initialize.</summary>
		internal static void Finalize(FinalizeCause cause) {
			_EditorIdleMonitor.Stop();
			_TextViews.Stop();
			EventNexus.StopVSEvents();
			_UndoMonitor.FinalizeMonitor(cause);
			IService[] services = Services;
			for (int i = services.Length - 1; i >= 0; i--)
				services[i].FinalizeService(cause);
			_Source.Reset();
			_VSSettings.Reset();
			_Command.Clear();
			LoaderEngine = null;
			ApplicationObject = null;
		}
	}

	class HostWindow : System.Windows.Forms.IWin32Window {
		public HostWindow(IntPtr handle) {
			Handle = handle;
		}
		public IntPtr Handle { get; private set; }
	}

	/// <summary>The loader as the core sees it.</summary>
	public interface ILoaderEngine {
		void RegisterDemandableItem(DemandType demandType, string name);
		DemandResult DemandService(string name);
		DemandResult Demand(DemandType demandType, string name);
		void RegisterPlugInExtension(PlugInExtension extension);
		/// <summary>The add-in as the host knows it: the commands of the actions are the host's commands of it.</summary>
		EnvDTE.AddIn AddInInstance { get; }
		/// <summary>Unloads the core and its plug-ins; the add-in stays in the host.</summary>
		void UnloadCore(Extensibility.ext_DisconnectMode mode);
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
		/// <summary>The number of lines of a text: its line breaks plus one.</summary>
		public int CountLines(string text) {
			if (string.IsNullOrEmpty(text))
				return 0;
			return text.Replace("\r\n", "\n").Split('\n').Length;
		}
		public bool CharIn(char c, string chars) {
			return chars != null && chars.IndexOf(c) >= 0;
		}
		public bool IsNullOrEmpty(string text) {
			return DevExpress.SolriNex.Core.StrUtil.IsNullOrEmpty(text);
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
		/// <summary>The range between two indexes of a text, as lines and columns (1-based) in that text.</summary>
		public SourceRange ToSourceRange(string text, int startIndex, int endIndex) {
			return new SourceRange(ToSourcePoint(text, startIndex), ToSourcePoint(text, endIndex));
		}
		static SourcePoint ToSourcePoint(string text, int index) {
			int line = 1;
			int lineStart = 0;
			for (int i = 0; i < index && i < text.Length; i++)
				if (text[i] == '\n') {
					line++;
					lineStart = i + 1;
				}
			return new SourcePoint(line, index - lineStart + 1);
		}
		/// <summary>Removes the «Link(text)» commands, leaving their text; gives where each text stands.</summary>
		public ArrayList RemoveLinkTags(ref string text) {
			string begin = SolriNex.Constants.TextCommandBegin + "Link(";
			string end = ")" + SolriNex.Constants.TextCommandEnd;
			return new ArrayList(RemoveTextTags(ref text, begin, end));
		}
		/// <summary>Removes each begin…end pair, leaving what stood between; gives where each of those stands.</summary>
		public DevExpress.SolriNex.Text.TagText[] RemoveTextTags(ref string text, string begin, string end) {
			List<DevExpress.SolriNex.Text.TagText> result = new List<DevExpress.SolriNex.Text.TagText>();
			if (string.IsNullOrEmpty(text))
				return result.ToArray();
			int start = text.IndexOf(begin, StringComparison.Ordinal);
			while (start >= 0) {
				int close = text.IndexOf(end, start + begin.Length, StringComparison.Ordinal);
				if (close < 0)
					break;
				string inner = text.Substring(start + begin.Length, close - start - begin.Length);
				text = text.Substring(0, start) + inner + text.Substring(close + end.Length);
				result.Add(new DevExpress.SolriNex.Text.TagText(inner, start));
				start = text.IndexOf(begin, start + inner.Length, StringComparison.Ordinal);
			}
			return result.ToArray();
		}
		/// <summary>The values joined by the separator.</summary>
		public string SeparateValues(string[] values, string separator) {
			return values == null ? string.Empty : string.Join(separator, values);
		}
		/// <summary>The values of a list separated by the separator, trimmed.</summary>
		public string[] SeparateValues(string text, char separator) {
			if (string.IsNullOrEmpty(text))
				return new string[0];
			string[] result = text.Split(separator);
			for (int i = 0; i < result.Length; i++)
				result[i] = result[i].Trim();
			return result;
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
		/// <summary>Applies the changes of several files to their buffers in one undo step named by the description.</summary>
		public FileSourceRangeCollection ApplyChanges(Replacement.FileChangeCollection changes, string description, bool withUndo) {
			return Replacement.FileChangeExecutor.ApplyChanges(changes, description, withUndo);
		}
		/// <summary>Opens the file in the host (once) and makes it the active document.</summary>
		public void Activate(string fileName) {
			EnvDTE.DTE dte = SolriNex.ApplicationObject;
			if (dte == null || string.IsNullOrEmpty(fileName))
				return;
			dte.Documents.Open(Path.GetFullPath(fileName), "Auto", false).Activate();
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
		object _PrettyListing;
		int _PrettyListingSuppressed;
		/// <summary>Turns the Basic editor's pretty listing (Text Editor, Basic-Specific) off until RestoreVBPrettyListing; calls nest.</summary>
		public void SuppressVBPrettyListing() {
			if (_PrettyListingSuppressed++ > 0)
				return;
			EnvDTE.Property property = PrettyListing;
			if (property == null)
				return;
			_PrettyListing = property.Value;
			property.Value = false;
		}
		public void RestoreVBPrettyListing() {
			if (_PrettyListingSuppressed == 0 || --_PrettyListingSuppressed > 0)
				return;
			EnvDTE.Property property = PrettyListing;
			if (property != null && _PrettyListing != null)
				property.Value = _PrettyListing;
			_PrettyListing = null;
		}
		/// <summary>The host's pretty listing option; none when the host has no Basic editor options.</summary>
		static EnvDTE.Property PrettyListing {
			get {
				EnvDTE.DTE dte = SolriNex.ApplicationObject;
				if (dte == null)
					return null;
				try {
					EnvDTE.Property property = dte.get_Properties("TextEditor", "Basic-Specific").Item("PrettyListing");
					return property.Value == null ? null : property;
				}
				catch (ArgumentException) {
					return null;
				}
			}
		}
		EnvironmentSettings _Environment;
		/// <summary>The host's Environment option pages.</summary>
		public EnvironmentSettings Environment {
			get {
				if (_Environment == null)
					_Environment = new EnvironmentSettings();
				return _Environment;
			}
		}
		public bool IsDarkThemeEnabled() {
			return false;
		}
		Microsoft.VisualStudio.Shell.Interop.IVsFontAndColorStorage _Storage;
		/// <summary>Opens the host's font and colour storage on a category; CloseStorage closes it.</summary>
		public Microsoft.VisualStudio.Shell.Interop.IVsFontAndColorStorage OpenStorage(Guid category) {
			_Storage = DevExpress.ZenmeRix.Interop.VisualStudioServices.Query<Microsoft.VisualStudio.Shell.Interop.SVsFontAndColorStorage, Microsoft.VisualStudio.Shell.Interop.IVsFontAndColorStorage>();
			if (_Storage == null)
				return null;
			if (_Storage.OpenCategory(ref category, (uint)(Microsoft.VisualStudio.Shell.Interop.__FCSTORAGEFLAGS.FCSF_LOADDEFAULTS | Microsoft.VisualStudio.Shell.Interop.__FCSTORAGEFLAGS.FCSF_PROPAGATECHANGES)) != 0)
				return null;
			return _Storage;
		}
		public void CloseStorage() {
			if (_Storage != null)
				_Storage.CloseCategory();
			_Storage = null;
		}
		/// <summary>The editor's Plain Text colours (Fonts and Colors, Text Editor category).</summary>
		public FontAndColorSetting PlainText {
			get { return GetEditorSetting("Plain Text"); }
		}
		FontAndColorCategories _Categories;
		/// <summary>The host's categories are read again after the core loads next.</summary>
		internal void Reset() {
			_Categories = null;
		}
		/// <summary>The editor's category, found by its id (Mono's registry gives its key's name in lower case).</summary>
		static readonly Guid TextEditorCategory = new Guid("A27B4E24-A735-4d1d-B8E7-9716E1E3D8E0");
		FontAndColorCategory EditorCategory {
			get {
				if (_Categories == null)
					_Categories = new FontAndColorCategories();
				return _Categories[TextEditorCategory];
			}
		}
		/// <summary>An item of the editor's Fonts and Colors (Text Editor category), else its default.</summary>
		public FontAndColorSetting GetEditorSetting(string name) {
			FontAndColorCategory editor = EditorCategory;
			FontAndColorSetting result = editor == null ? null : editor[name];
			return result ?? DefaultFontAndColorSettings.ByName(name);
		}
		public FontAndColorSetting Keyword { get { return GetEditorSetting("Keyword"); } }
		public FontAndColorSetting Identifier { get { return GetEditorSetting("Identifier"); } }
		public FontAndColorSetting PreprocessorKeyword { get { return GetEditorSetting("Preprocessor Keyword"); } }
		public FontAndColorSetting Operator { get { return GetEditorSetting("Operator"); } }
		public FontAndColorSetting String { get { return GetEditorSetting("String"); } }
		public FontAndColorSetting Number { get { return GetEditorSetting("Number"); } }
		public FontAndColorSetting Comment { get { return GetEditorSetting("Comment"); } }
		public FontAndColorSetting XMLDocComment { get { return GetEditorSetting("XML Doc Comment"); } }
		public FontAndColorSetting XMLTag { get { return GetEditorSetting("XML Doc Tag"); } }
		public FontAndColorSetting HTMLElementName { get { return GetEditorSetting("HTML Element Name"); } }
		public FontAndColorSetting HTMLTagDelimiter { get { return GetEditorSetting("HTML Tag Delimiter"); } }
		public FontAndColorSetting HTMLAttributeName { get { return GetEditorSetting("HTML Attribute Name"); } }
		public FontAndColorSetting HTMLAttributeValue { get { return GetEditorSetting("HTML Attribute Value"); } }
		public FontAndColorSetting HTMLString { get { return GetEditorSetting("HTML String"); } }
		public FontAndColorSetting HTMLComment { get { return GetEditorSetting("HTML Comment"); } }
		public FontAndColorSetting HTMLServerSideScript { get { return GetEditorSetting("HTML Server-Side Script"); } }
		public FontAndColorSetting HTMLOperator { get { return GetEditorSetting("HTML Operator"); } }
		public FontAndColorSetting HTMLEntity { get { return GetEditorSetting("HTML Entity"); } }
		public FontAndColorSetting UserTypes { get { return GetEditorSetting("User Types"); } }
		public FontAndColorSetting UserTypesDelegates { get { return GetEditorSetting("User Types(Delegates)"); } }
		public FontAndColorSetting UserTypesInterfaces { get { return GetEditorSetting("User Types(Interfaces)"); } }
		public FontAndColorSetting UserTypesEnums { get { return GetEditorSetting("User Types(Enums)"); } }
		public FontAndColorSetting UserTypesValueTypes { get { return GetEditorSetting("User Types(Value types)"); } }
		public FontAndColorSetting CSSSelector { get { return GetEditorSetting("CSS Selector"); } }
		public FontAndColorSetting CSSPropertyName { get { return GetEditorSetting("CSS Property Name"); } }
		public FontAndColorSetting CSSPropertyValue { get { return GetEditorSetting("CSS Property Value"); } }
		public FontAndColorSetting CSSStringValue { get { return GetEditorSetting("CSS String Value"); } }
		public FontAndColorSetting CSSComment { get { return GetEditorSetting("CSS Comment"); } }
		public FontAndColorSetting CSSKeyword { get { return GetEditorSetting("CSS Keyword"); } }
		/// <summary>The editor's background: Plain Text's.</summary>
		public System.Drawing.Color BackgroundColor { get { return PlainText.BackgroundColor; } }
		/// <summary>The editor's font (Text Editor category), Courier New 10 without one.</summary>
		public System.Drawing.Font Font {
			get {
				FontAndColorCategory editor = EditorCategory;
				if (editor == null || string.IsNullOrEmpty(editor.FontName) || editor.FontSize <= 0)
					return new System.Drawing.Font("Courier New", 10f);
				return new System.Drawing.Font(editor.FontName, editor.FontSize);
			}
		}
		/// <summary>The editor's selected text colours.</summary>
		public FontAndColorSetting SelectedText { get { return GetEditorSetting("Selected Text"); } }
		/// <summary>The colours of the editor's indicator margin (the strip left of the text).</summary>
		public FontAndColorSetting IndicatorMargin { get { return GetEditorSetting("Indicator Margin"); } }
	}
	public class WindowServices {
		public EnvDTE.Window Active { get { return SolriNex.ApplicationObject == null ? null : SolriNex.ApplicationObject.ActiveWindow; } }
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
		/// <summary>How long (ms) the editor stays without an edit before it is idle.</summary>
		const int IdleInterval = 500;
		int _DisableCount;
		System.Windows.Forms.Timer _Timer;
		/// <summary>Started as the core loads; an edit starts the wait again.</summary>
		internal void Start() {
			_Timer = new System.Windows.Forms.Timer { Interval = IdleInterval };
			_Timer.Tick += ehTick;
			EventNexus.TextEditorLineChanged += ehTextEditorLineChanged;
			Restart();
		}
		internal void Stop() {
			EventNexus.TextEditorLineChanged -= ehTextEditorLineChanged;
			_Timer.Dispose();
			_Timer = null;
		}
		void Restart() {
			if (_Timer == null)
				return;
			_Timer.Stop();
			if (IsIdleTimerEnabled)
				_Timer.Start();
		}
		void ehTextEditorLineChanged(EnvDTE.TextPoint startPoint, EnvDTE.TextPoint endPoint, LineChangedHints hint) {
			Restart();
		}
		void ehTick(object sender, EventArgs e) {
			_Timer.Stop();
			EventNexus.OnEditorIdle(new EditorIdleEventArgs());
		}
		public void DisableIdleTimer() {
			_DisableCount++;
			Restart();
		}
		public void ResumeIdleTimer() {
			if (_DisableCount > 0)
				_DisableCount--;
			Restart();
		}
		public bool IsIdleTimerEnabled { get { return _DisableCount == 0; } }
	}
	/// <summary>The host's open documents as the core's documents.</summary>
	public partial class DocumentServices {
		readonly Dictionary<EnvDTE.Document, Document> _Documents = new Dictionary<EnvDTE.Document, Document>();
		internal Document Get(EnvDTE.Document document) {
			if (document == null)
				return null;
			Document result;
			if (!_Documents.TryGetValue(document, out result)) {
				result = document.Object("TextDocument") != null ? new TextDocument(document) : new Document(document);
				_Documents[document] = result;
			}
			return result;
		}
		internal void Closed(EnvDTE.Document document) {
			_Documents.Remove(document);
			SolriNex.TextBuffers.Closed(document);
		}
		public Document Active { get { return SolriNex.ApplicationObject == null ? null : Get(SolriNex.ApplicationObject.ActiveDocument); } }
		public TextDocument ActiveTextDocument { get { return Active as TextDocument; } }
		public TextView ActiveTextView { get { return ActiveTextDocument == null ? null : ActiveTextDocument.ActiveView; } }
		public IEnumerable<Document> GetAllOpenedDocuments() {
			List<Document> result = new List<Document>();
			if (SolriNex.ApplicationObject != null)
				foreach (EnvDTE.Document document in SolriNex.ApplicationObject.Documents)
					result.Add(Get(document));
			return result;
		}
		public TextDocument[] AllTextDocuments {
			get {
				List<TextDocument> result = new List<TextDocument>();
				foreach (Document document in GetAllOpenedDocuments())
					if (document is TextDocument)
						result.Add((TextDocument)document);
				return result.ToArray();
			}
		}
		/// <summary>The open text document of a file; null when it is not open.</summary>
		public TextDocument GetTextDocument(string fullName) {
			foreach (TextDocument document in AllTextDocuments)
				if (string.Equals(document.FullName, Path.GetFullPath(fullName), StringComparison.OrdinalIgnoreCase))
					return document;
			return null;
		}
		/// <summary>Deletes count characters to the left of the caret.</summary>
		public void DeleteCharsLeft(EnvDTE.EditPoint caret, int count) {
			caret.Delete(-count);
		}
	}
	/// <summary>The parsed solution: built from the host's solution when first asked for, rebuilt when it changes.</summary>
	public partial class SourceServices {
		SolutionElement _ActiveSolution;
		string _SolutionName;
		public SolutionElement ActiveSolution {
			get {
				EnvDTE.DTE dte = SolriNex.ApplicationObject;
				if (dte == null || dte.Solution == null || !dte.Solution.IsOpen)
					return _ActiveSolution ?? (ParserServices.SourceModelService == null ? null : ParserServices.SourceModelService.ActiveSolution);
				if (_ActiveSolution == null || _SolutionName != dte.Solution.FullName) {
					SolutionElement solution = new SolutionElement(dte.Solution.FullName);
					foreach (EnvDTE.Project project in dte.Solution.Projects)
						solution.AddProject(project);
					_SolutionName = dte.Solution.FullName;
					_ActiveSolution = solution;
				}
				return _ActiveSolution;
			}
			set { _ActiveSolution = value; }
		}
		internal void Reset() {
			_ActiveSolution = null;
			_SolutionName = null;
		}
		/// <summary>Parses the open documents again from their text.</summary>
		public void DoParse() {
			EnvDTE.DTE dte = SolriNex.ApplicationObject;
			if (dte == null)
				return;
			foreach (EnvDTE.Document document in dte.Documents)
				Parse(SolriNex.Documents.Get(document) as TextDocument);
		}
		/// <summary>Parses the active document again from its text.</summary>
		public void ParseIfTextChanged() {
			Parse(SolriNex.Documents.ActiveTextDocument);
		}
		static void Parse(TextDocument document) {
			SourceFile file = document == null ? null : document.FileNode as SourceFile;
			if (file != null)
				EventNexus.OnAfterParse(new AfterParseEventArgs(file.FilePath));
		}
		/// <summary>The element at the caret of the active view.</summary>
		public LanguageElement Active { get { return ActiveElement; } }
		LanguageElement ActiveElement {
			get {
				TextDocument document = SolriNex.Documents.ActiveTextDocument;
				SourceFile file = document == null ? null : document.FileNode as SourceFile;
				if (file == null)
					return null;
				// The deepest element whose range holds the caret.
				SourcePoint caret = document.ActiveView.Caret.SourcePoint;
				LanguageElement result = null;
				foreach (LanguageElement element in file.AllDescendants())
					if (element.Range.Contains(caret) && (result == null || result.Range.Contains(element.Range)))
						result = element;
				return result;
			}
		}
		public bool InsideMethodOrPropertyAccessor {
			get {
				LanguageElement element = ActiveElement;
				return element != null && (element is Method || element.GetParentMethod() != null);
			}
		}
		public bool InsideClassInterfaceOrStruct {
			get {
				for (LanguageElement element = ActiveElement; element != null; element = element.Parent as LanguageElement)
					if (element is TypeDeclaration)
						return true;
				return false;
			}
		}
	}
	public class LanguageServices {
		public static IIncrementalParserEngine IncParserEngine { get; set; }
		public string Active {
			get {
				TextDocument document = SolriNex.Documents.ActiveTextDocument;
				return document == null ? string.Empty : document.Language;
			}
		}
		public bool IsCSharp { get { return string.Equals(Active, "CSharp", StringComparison.OrdinalIgnoreCase); } }
		public bool IsBasic { get { return string.Equals(Active, "Basic", StringComparison.OrdinalIgnoreCase); } }
		public bool IsXAML { get { return string.Equals(Active, "XAML", StringComparison.OrdinalIgnoreCase); } }
		/// <summary>The file extensions of the active language, separated by ';'.</summary>
		public string SupportedFileExtensions { get { return ParserServices.LanguageService.GetSupportedFileExtensions(Active); } }
		/// <summary>The element's code in the active language.</summary>
		public string GenerateElement(LanguageElement element) {
			return ParserServices.LanguageService.GenerateElement(element, Active);
		}
		public bool IsComment(CaretLocation location) {
			return location == CaretLocation.InSingleLineComment || location == CaretLocation.InDocComment || location == CaretLocation.InEmbeddedComment1 || location == CaretLocation.InEmbeddedComment2;
		}
		/// <summary>The keyword of a visibility in the language ("CSharp", "Basic"); false when it has none.</summary>
		public bool GetVisibility(MemberVisibility visibility, string language, out string name) {
			bool basic = string.Equals(language, "Basic", StringComparison.OrdinalIgnoreCase);
			switch (visibility) {
				case MemberVisibility.Public: name = basic ? "Public" : "public"; return true;
				case MemberVisibility.Private: name = basic ? "Private" : "private"; return true;
				case MemberVisibility.Protected: name = basic ? "Protected" : "protected"; return true;
				case MemberVisibility.Internal: name = basic ? "Friend" : "internal"; return true;
				case MemberVisibility.ProtectedInternal: name = basic ? "Protected Friend" : "protected internal"; return true;
				default: name = string.Empty; return false;
			}
		}
		/// <summary>C# and Basic write a visibility on each declaration; no language here groups declarations in visibility sections.</summary>
		public bool SupportsVisibilitySections { get { return false; } }
		public void ChangeElementSectionVisibility(AccessSpecifiedElement element, MemberVisibility visibility) {
			throw new NotSupportedException("The language has no visibility sections.");
		}
		public bool IsString(CaretLocation location) {
			return location == CaretLocation.InStringQuotes || location == CaretLocation.InCharQuotes;
		}
	}
	public class ColorServices {
		public static IColorSchemesEngine Engine { get; set; }
		readonly Dictionary<string, ColorSettingGroup> _Groups = new Dictionary<string, ColorSettingGroup>(StringComparer.OrdinalIgnoreCase);
		/// <summary>A group kept here, else the one a plug-in registered under that name.</summary>
		public ColorSettingGroup GetColorSettingGroup(string name) {
			ColorSettingGroup result;
			if (_Groups.TryGetValue(name, out result))
				return result;
			foreach (PlugInExtension extension in SolriNex.PlugInExtensions["Color"])
				if (string.Equals(extension.Name, name, StringComparison.OrdinalIgnoreCase))
					return extension as ColorSettingGroup;
			return null;
		}
		/// <summary>Keeps the group and writes its colours to the options storage (Color/name).</summary>
		public void Save(ColorSettingGroup group) {
			_Groups[group.Name] = group;
			using (DecoupledStorage storage = SolriNex.Options.GetStorage("Color", group.Name)) {
				foreach (ColorSetting setting in group)
					storage.WriteColor(group.Name, setting.Name, setting.Color);
			}
		}
		/// <summary>The named colour of the named group; none when either is unknown.</summary>
		public ColorSetting GetColorSetting(string groupName, string settingName) {
			ColorSettingGroup group = GetColorSettingGroup(groupName);
			return group == null ? null : group[settingName];
		}
		/// <summary>Writes one colour of a group to the options storage.</summary>
		public void Save(ColorSetting setting) {
			if (setting == null || setting.ParentGroup == null)
				return;
			using (DecoupledStorage storage = SolriNex.Options.GetStorage("Color", setting.ParentGroup.Name))
				storage.WriteColor(setting.ParentGroup.Name, setting.Name, setting.Color);
		}
		/// <summary>Mixes two colours: percentOfFirst percent of the first, the rest of the second (alpha included).</summary>
		public System.Drawing.Color Blend(System.Drawing.Color first, System.Drawing.Color second, byte percentOfFirst) {
			int percent = Math.Min((int)percentOfFirst, 100);
			return System.Drawing.Color.FromArgb(
				(first.A * percent + second.A * (100 - percent)) / 100,
				(first.R * percent + second.R * (100 - percent)) / 100,
				(first.G * percent + second.G * (100 - percent)) / 100,
				(first.B * percent + second.B * (100 - percent)) / 100);
		}
	}
	public class RefactoringServices {
		public static IRefactoringEngine Engine { get; set; }
		readonly List<RefactoringProviderBase> _Active = new List<RefactoringProviderBase>();
		public bool SuppressActionHints { get; set; }
		public bool IsSmartTagActive { get { return SolriNex.SmartTags.IsSmartTagVisible; } }
		public void HideSmartTag() {
			SolriNex.SmartTags.HideSmartTag();
		}
		/// <summary>The refactoring providers that are on (a provider turns itself on once it is set up).</summary>
		public RefactoringProviderBase[] ActiveRefactorings { get { return _Active.ToArray(); } }
		public void ActivateRefactoring(RefactoringProviderBase provider) {
			if (provider != null && !_Active.Contains(provider))
				_Active.Add(provider);
		}
		public void DeactivateRefactoring(RefactoringProviderBase provider) {
			_Active.Remove(provider);
		}
	}
	public class CommandServices {
		readonly Dictionary<string, Action> _Actions = new Dictionary<string, Action>(StringComparer.OrdinalIgnoreCase);
		/// <summary>
		/// Registers an action by its name; one that is registered in the host too becomes a named command of
		/// the add-in (AddInProgID.ActionName), which the host runs through the add-in.
		/// </summary>
		public void Register(Action action) {
			if (action == null || string.IsNullOrEmpty(action.ActionName))
				return;
			_Actions[action.ActionName] = action;
			action.Registered = true;
			ILoaderEngine loader = SolriNex.LoaderEngine;
			EnvDTE.Command command = null;
			if (action.RegisterInVS && loader != null && loader.AddInInstance != null && SolriNex.ApplicationObject != null) {
				EnvDTE.Commands commands = SolriNex.ApplicationObject.Commands;
				string fullName = loader.AddInInstance.ProgID + "." + action.ActionName;
				foreach (EnvDTE.Command existing in commands)
					if (existing.Name == fullName)
						return;
				object[] contexts = new object[0];
				command = commands.AddNamedCommand(loader.AddInInstance, action.ActionName, action.ButtonText, action.Description, true, 0, ref contexts,
					(int)(EnvDTE.vsCommandStatus.vsCommandStatusSupported | EnvDTE.vsCommandStatus.vsCommandStatusEnabled));
			}
			AddMenuButton(action, command);
		}
		/// <summary>
		/// The action's button in the menu it names (ParentMenu, else CommonMenu): Position 1 is the first
		/// place, 0 the end, a negative one counts from the end.
		/// </summary>
		void AddMenuButton(Action action, EnvDTE.Command command) {
			if (!action.RegisterMenuButton || (string.IsNullOrEmpty(action.ParentMenu) && action.CommonMenu == DevExpress.SolriNex.Menus.VsCommonBar.None))
				return;
			DevExpress.SolriNex.Menus.MenuBars bars = SolriNex.Menus.Bars;
			DevExpress.SolriNex.Menus.MenuBar bar = bars == null ? null : !string.IsNullOrEmpty(action.ParentMenu) ? bars[action.ParentMenu] : bars[action.CommonMenu];
			if (bar == null)
				return;
			int index = action.Position > 0 ? action.Position - 1 : bar.Count + action.Position;
			action.CreateMenuButton(command, bar, Math.Max(0, Math.Min(index, bar.Count)));
		}
		public void Unregister(Action action) {
			if (action != null && action.ActionName != null && _Actions.ContainsKey(action.ActionName) && _Actions[action.ActionName] == action) {
				_Actions.Remove(action.ActionName);
				action.Registered = false;
			}
		}
		public Action Find(string actionName) {
			Action result;
			return actionName != null && _Actions.TryGetValue(actionName, out result) ? result : null;
		}
		public Action[] Actions { get { return new List<Action>(_Actions.Values).ToArray(); } }
		internal void Clear() {
			_Actions.Clear();
		}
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
		/// <summary>Runs a host command by its group and id (DTE.Commands.Raise); false when the host refuses it.</summary>
		public bool Execute(Guid group, int id) {
			try {
				object customIn = null;
				object customOut = null;
				SolriNex.ApplicationObject.Commands.Raise(group.ToString("B"), id, ref customIn, ref customOut);
				return true;
			}
			catch (Exception) {
				return false;
			}
		}
	}
	/// <summary>
	/// Context checks: a context is a list of context names, separated by ';'; each name is satisfied when a
	/// context provider of that name says so. Between BeginCheck and EndCheck the answers are kept.
	/// </summary>
	public class ContextServices {
		Dictionary<string, bool> _Cache;
		public void BeginCheck() {
			_Cache = new Dictionary<string, bool>(StringComparer.OrdinalIgnoreCase);
		}
		public void EndCheck() {
			_Cache = null;
		}
		public bool Satisfied(string context) {
			return Satisfied(context, true);
		}
		/// <summary>True when every context of the list is satisfied as expected (an empty list is).</summary>
		public bool Satisfied(string context, bool expected) {
			foreach (string name in SolriNex.StrUtil.SeparateValues(context, ';'))
				if (name.Length > 0 && IsSatisfied(name) != expected)
					return false;
			return true;
		}
		bool IsSatisfied(string name) {
			bool result;
			if (_Cache != null && _Cache.TryGetValue(name, out result))
				return result;
			string parameters = string.Empty;
			int open = name.IndexOf('(');
			string providerName = name;
			if (open > 0 && name.EndsWith(")")) {
				providerName = name.Substring(0, open);
				parameters = name.Substring(open + 1, name.Length - open - 2);
			}
			result = false;
			foreach (PlugInExtension extension in SolriNex.PlugInExtensions[ContextProviderBase.STR_Category]) {
				ContextProviderBase provider = extension as ContextProviderBase;
				if (provider != null && string.Equals(provider.ProviderName, providerName, StringComparison.OrdinalIgnoreCase)) {
					result = provider.IsContextSatisfied(parameters);
					break;
				}
			}
			if (_Cache != null)
				_Cache[name] = result;
			return result;
		}
	}
	/// <summary>The colours of the hints (shortcut hints) that the hint appearances set.</summary>
	public class HintSettings {
		public string KeyFontName { get; set; } = "Tahoma";
		public float KeyFontSize { get; set; } = 8.25f;
		public System.Drawing.FontStyle KeyFontStyle { get; set; } = System.Drawing.FontStyle.Regular;
		public System.Drawing.Color TitleBackgroundColor { get; set; }
		public System.Drawing.Color LegendBackgroundColor { get; set; }
		public System.Drawing.Color DataBackgroundColor { get; set; }
		public System.Drawing.Color TitleColor { get; set; }
		public System.Drawing.Color KeyTextColor { get; set; }
		public System.Drawing.Color LegendTextColor { get; set; }
		public System.Drawing.Color BehaviorTextColor { get; set; }
		public System.Drawing.Color HorizontalLineColor { get; set; }
		public System.Drawing.Color VerticalLineColor { get; set; }
		public System.Drawing.Color KeyVerticalHighlightColor { get; set; }
		public System.Drawing.Color KeyVerticalShadowColor { get; set; }
		public System.Drawing.Color BehaviorVerticalHighlightColor { get; set; }
		public System.Drawing.Color LegendHorizontalHighlightColor { get; set; }
		public System.Drawing.Color LegendHorizontalShadowColor { get; set; }
		public System.Drawing.Color TitleOutlineColor { get; set; }
		public System.Drawing.Color TitleHighlightColor { get; set; }
		public System.Drawing.Color TitleDiagonalHighlightColor { get; set; }
		public System.Drawing.Color FormOutlineColor { get; set; }
		public System.Drawing.Color FormTopLineColor { get; set; }
		public System.Drawing.Color FormInsideLowerRightShadowColor { get; set; }
		public System.Drawing.Color GroupSeparatorColor { get; set; }
	}
	public class HintsServices {
		readonly HintSettings _Settings = new HintSettings();
		public HintSettings Settings { get { return _Settings; } }
		/// <summary>The shortcuts hint on screen, if any.</summary>
		public ShortcutsHint ActiveShortcutsHint { get; internal set; }
		public void HideShortcutsHint() {
			if (ActiveShortcutsHint != null)
				ActiveShortcutsHint.Hide();
		}
	}
	public enum LinkedIdentifierListOptions { None, AllowsOne }
	public interface ILinkedIdentifierList {
		LinkedIdentifierListOptions Options { get; set; }
		void Add(SourceRange range);
		SourceRange[] Ranges { get; }
	}
	public interface ILinkedIdentifierStorage {
		ILinkedIdentifierList NewList();
		ILinkedIdentifierList[] Lists { get; }
	}
	/// <summary>Each document's lists of linked ranges (ranges that are edited together).</summary>
	public class LinkedIdentifiersServices {
		readonly Dictionary<TextDocument, Storage> _Storages = new Dictionary<TextDocument, Storage>();
		public ILinkedIdentifierStorage GetStorage(TextDocument document) {
			if (document == null)
				return null;
			Storage result;
			if (!_Storages.TryGetValue(document, out result)) {
				result = new Storage();
				_Storages[document] = result;
			}
			return result;
		}
		class Storage : ILinkedIdentifierStorage {
			readonly List<ILinkedIdentifierList> _Lists = new List<ILinkedIdentifierList>();
			public ILinkedIdentifierList NewList() {
				List list = new List();
				_Lists.Add(list);
				return list;
			}
			public ILinkedIdentifierList[] Lists { get { return _Lists.ToArray(); } }
		}
		class List : ILinkedIdentifierList {
			readonly List<SourceRange> _Ranges = new List<SourceRange>();
			public LinkedIdentifierListOptions Options { get; set; }
			public void Add(SourceRange range) {
				if (!_Ranges.Contains(range))
					_Ranges.Add(range);
			}
			public SourceRange[] Ranges { get { return _Ranges.ToArray(); } }
		}
	}
	/// <summary>The projects of the host's solution, folders' projects included.</summary>
	public class ProjectServices {
		public IEnumerable<EnvDTE.Project> GetAllProjects() {
			List<EnvDTE.Project> result = new List<EnvDTE.Project>();
			EnvDTE.DTE dte = SolriNex.ApplicationObject;
			if (dte != null && dte.Solution != null)
				foreach (EnvDTE.Project project in dte.Solution.Projects)
					Add(project, result);
			return result;
		}
		static void Add(EnvDTE.Project project, List<EnvDTE.Project> result) {
			if (project == null)
				return;
			if (EnvDTEUtils.IsValidProject(project))
				result.Add(project);
			if (project.ProjectItems != null)
				foreach (EnvDTE.ProjectItem item in project.ProjectItems)
					Add(item.SubProject, result);
		}
	}
	/// <summary>The key bindings of the actions: the host's bindings of their commands.</summary>
	public class KeyServices {
		/// <summary>The keys bound to the action's host command, without their scope ("Ctrl+Shift+A").</summary>
		public string[] ActionToKeyNames(string actionName) {
			List<string> result = new List<string>();
			ILoaderEngine loader = SolriNex.LoaderEngine;
			if (loader == null || loader.AddInInstance == null || SolriNex.ApplicationObject == null)
				return result.ToArray();
			string fullName = loader.AddInInstance.ProgID + "." + actionName;
			foreach (EnvDTE.Command command in SolriNex.ApplicationObject.Commands) {
				if (command.Name != fullName)
					continue;
				object[] bindings = command.Bindings as object[];
				if (bindings != null)
					foreach (object binding in bindings) {
						string text = binding as string ?? string.Empty;
						int scope = text.IndexOf("::", StringComparison.Ordinal);
						result.Add(scope >= 0 ? text.Substring(scope + 2) : text);
					}
			}
			return result.ToArray();
		}
	}
	/// <summary>Criteria of achievements: each is worked out by the criteria provider of its name.</summary>
	public class CriteriaServices {
		public static ICriteriaEngine Engine { get; set; }
		public static DevExpress.ZenmeRix.Achievements.CriteriaProvider FindProvider(string criteria) {
			foreach (PlugInExtension extension in SolriNex.PlugInExtensions["Criteria"])
				if (string.Equals(extension.Name, criteria, StringComparison.OrdinalIgnoreCase))
					return extension as DevExpress.ZenmeRix.Achievements.CriteriaProvider;
			return null;
		}
		/// <summary>The progress (0 to 100) of a criteria: the provider compares the value with the maximum.</summary>
		public double CalculateCriteriaProgress(string criteria, string[] parameters, object value) {
			DevExpress.ZenmeRix.Achievements.CriteriaProvider provider = FindProvider(criteria);
			if (provider == null)
				return 0;
			object maxValue = null;
			if (parameters != null && parameters.Length > 0)
				provider.TryGetValueFromString(parameters[0], out maxValue);
			return provider.CalculateCriteriaProgress(maxValue, value);
		}
	}
}

namespace DevExpress.SolriNex.Common {
	/// <summary>What the loader answers to a demand.</summary>
	[Flags]
	public enum DemandResult { Loaded = 0, Fail = 1, Failed = Fail, DLM = 2 }
}

namespace DevExpress.SolriNex.Core {
	/// <summary>The code style options the core reads: the code style engine's, when a plug-in registered one.</summary>
	public class CodeStyleSettingsServices {
		public bool SuppressDefaultAccessModifiers {
			get {
				DevExpress.ZenmeRix.CodeStyle.ICodeStyleServices engine = CodeStyleServices.Engine;
				return engine != null && engine.SuppressDefaultAccessModifiers;
			}
		}
	}
}
