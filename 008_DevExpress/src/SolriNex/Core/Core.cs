// The core's missing own classes that its files call: provider bases' parts, parameters, dynamic-list and
// template data, the state stack, colour settings, code-issue data, project wrappers, options-page types,
// the product gate and small infrastructure (disk log, enumerators, array helpers, UI-thread calls).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Text;
using System.Threading;
using DevExpress.SolriNex.Common;
using DevExpress.SolriNex.StructuralParser;

namespace DevExpress.SolriNex.Core {
	/// <summary>A context provider: a named condition plug-ins test (context picker, dynamic lists, states).</summary>
	public abstract class ContextProviderBase : ProviderBase {
		internal const string STR_Category = "Context";
		ContextSatisfiedEventArgs _ContextSatisfiedArgs;
		protected ContextProviderBase() { }
		protected ContextProviderBase(IContainer container) : base(container) { }
		public abstract bool IsContextSatisfied(string parameters);
		/// <summary>One args instance, refilled on each call.</summary>
		protected ContextSatisfiedEventArgs GetContextSatisfiedArgs(ParameterCollection parameters) {
			if (_ContextSatisfiedArgs == null)
				_ContextSatisfiedArgs = new ContextSatisfiedEventArgs();
			_ContextSatisfiedArgs.SetValues(parameters);
			return _ContextSatisfiedArgs;
		}
		protected internal override string ExtensionCategory { get { return STR_Category; } }
	}

	/// <summary>One parameter of a provider: its name, description and current value.</summary>
	public class Parameter {
		public Parameter() { }
		public Parameter(string name) {
			Name = name;
		}
		public string Name { get; set; }
		public string Description { get; set; }
		public string Value { get; set; }
		public override string ToString() {
			return Value;
		}
	}
	public class ParameterCollection : CollectionBase {
		public int Add(Parameter parameter) {
			return List.Add(parameter);
		}
		public Parameter this[int index] { get { return (Parameter)List[index]; } }
		public Parameter this[string name] {
			get {
				foreach (Parameter parameter in List)
					if (string.Equals(parameter.Name, name, StringComparison.OrdinalIgnoreCase))
						return parameter;
				return null;
			}
		}
		/// <summary>
		/// Sets the values from a comma-separated list, in order; values beyond the declared parameters get
		/// parameters of their own, and declared parameters without a value get an empty one.
		/// </summary>
		public void Assign(string values) {
			string[] items = string.IsNullOrEmpty(values) ? new string[0] : values.Split(',');
			for (int i = 0; i < items.Length; i++) {
				if (i >= Count)
					Add(new Parameter());
				this[i].Value = items[i].Trim();
			}
			for (int i = items.Length; i < Count; i++)
				this[i].Value = string.Empty;
		}
		public void AssignValues(string values) {
			Assign(values);
		}
		public void AssignValues(string[] values) {
			Assign(values == null ? null : string.Join(",", values));
		}
		public void ClearValues() {
			foreach (Parameter parameter in List)
				parameter.Value = string.Empty;
		}
		public string[] GetValues() {
			string[] result = new string[Count];
			for (int i = 0; i < Count; i++)
				result[i] = this[i].Value;
			return result;
		}
	}

	/// <summary>The dynamic lists of a template variable: the variable's name and its lists.</summary>
	public class DynamicListVariable {
		public DynamicListVariable(string variableName) {
			VariableName = variableName;
			DynamicLists = new DynamicListCollection();
		}
		public string VariableName { get; private set; }
		public DynamicListCollection DynamicLists { get; private set; }
	}
	/// <summary>The dynamic lists of a language, by template variable.</summary>
	public class LanguageDynamicLists : IEnumerable {
		readonly List<DynamicListVariable> _Variables = new List<DynamicListVariable>();
		public LanguageDynamicLists(string languageID) {
			LanguageID = languageID;
		}
		public string LanguageID { get; private set; }
		public int Count { get { return _Variables.Count; } }
		public void Add(DynamicListVariable variable) {
			_Variables.Add(variable);
		}
		public DynamicListCollection GetByVariableName(string variableName) {
			foreach (DynamicListVariable variable in _Variables)
				if (string.Equals(variable.VariableName, variableName, StringComparison.Ordinal))
					return variable.DynamicLists;
			return null;
		}
		public IEnumerator GetEnumerator() {
			return _Variables.GetEnumerator();
		}
	}

	/// <summary>Where a list or template applies: the contexts that must be satisfied and those that must not.</summary>
	[Serializable]
	public class ContextPickerData {
		public string Selected { get; set; }
		public string Excluded { get; set; }
		public void Save(DecoupledStorage storage, string section, string key) {
			storage.WriteString(section, key + "Selected", Selected);
			storage.WriteString(section, key + "Excluded", Excluded);
		}
		public void Load(DecoupledStorage storage, string section, string key) {
			Selected = storage.ReadString(section, key + "Selected", string.Empty);
			Excluded = storage.ReadString(section, key + "Excluded", string.Empty);
		}
		/// <summary>Satisfied when all selected contexts are and none of the excluded ones is.</summary>
		public bool Matches() {
			SolriNex.Context.BeginCheck();
			try {
				return SolriNex.Context.Satisfied(Selected, true) && SolriNex.Context.Satisfied(Excluded, false);
			}
			finally {
				SolriNex.Context.EndCheck();
			}
		}
	}

	/// <summary>
	/// How a dynamic template's name matches what was typed: the name is cut into fixed parts and "?Variable?"
	/// parts; a variable part takes an entry of a dynamic list of that variable (its mnemonic name), and the
	/// entries chosen are what the expansion fills in.
	/// </summary>
	public class DynamicMatch {
		readonly string _Name;
		string[] _OriginalSequence;
		string[] _KeySequence;
		readonly List<DynamicEntry> _Entries = new List<DynamicEntry>();

		public DynamicMatch(string name) {
			_Name = name;
		}
		public string[] OriginalSequence { get { return _OriginalSequence; } }
		public string[] KeySequence { get { return _KeySequence; } }
		/// <summary>Cuts the name into fixed parts and variable parts, the first '?' at nextQuestionMark.</summary>
		public void BuildMatchSequence(string name, int nextQuestionMark, bool caseSensitive) {
			List<string> parts = new List<string>();
			int start = 0;
			while (nextQuestionMark >= 0) {
				int close = name.IndexOf('?', nextQuestionMark + 1);
				if (close < 0)
					break;
				if (nextQuestionMark > start)
					parts.Add(name.Substring(start, nextQuestionMark - start));
				parts.Add(name.Substring(nextQuestionMark, close - nextQuestionMark + 1));
				start = close + 1;
				nextQuestionMark = name.IndexOf('?', start);
			}
			if (start < name.Length)
				parts.Add(name.Substring(start));
			_OriginalSequence = parts.ToArray();
			_KeySequence = new string[_OriginalSequence.Length];
		}
		static string VariableOf(string part) {
			return part.Trim('?');
		}
		static DynamicListCollection ListsOf(string variable) {
			try {
				LanguageDynamicLists lists = SolriNex.DynamicLists.GetLanguageDynamicLists(null, SolriNex.Language.Active);
				return lists == null ? null : lists.GetByVariableName(variable);
			}
			catch (Exception) {
				return null;
			}
		}
		/// <summary>True when the typed name is the fixed parts with an entry of each variable's lists between.</summary>
		public bool Matches(string typed, string name, bool caseSensitive) {
			if (_OriginalSequence == null || typed == null)
				return false;
			_Entries.Clear();
			return Match(typed, 0, 0, caseSensitive);
		}
		bool Match(string typed, int position, int part, bool caseSensitive) {
			if (part == _OriginalSequence.Length)
				return position == typed.Length;
			StringComparison comparison = caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase;
			string original = _OriginalSequence[part];
			if (!original.StartsWith("?")) {
				if (string.Compare(typed, position, original, 0, original.Length, comparison) != 0 || position + original.Length > typed.Length)
					return false;
				_KeySequence[part] = original;
				return Match(typed, position + original.Length, part + 1, caseSensitive);
			}
			DynamicListCollection lists = ListsOf(VariableOf(original));
			if (lists == null)
				return false;
			foreach (DynamicList list in lists)
				foreach (DynamicEntry entry in list.Entries.Values) {
					if (position + entry.Name.Length > typed.Length || string.Compare(typed, position, entry.Name, 0, entry.Name.Length, comparison) != 0)
						continue;
					_KeySequence[part] = entry.Name;
					_Entries.Add(entry);
					if (Match(typed, position + entry.Name.Length, part + 1, caseSensitive))
						return true;
					_Entries.RemoveAt(_Entries.Count - 1);
				}
			return false;
		}
		readonly Dictionary<string, string> _Variables = new Dictionary<string, string>();
		readonly List<string> _Namespaces = new List<string>();
		/// <summary>Each variable's chosen expansion, as the expansion fills it in.</summary>
		public void PrepareForExpansion() {
			_Variables.Clear();
			int entry = 0;
			for (int i = 0; _OriginalSequence != null && i < _OriginalSequence.Length; i++)
				if (_OriginalSequence[i].StartsWith("?") && entry < _Entries.Count)
					_Variables[VariableOf(_OriginalSequence[i])] = _Entries[entry++].ExpansionText;
		}
		public IDictionary<string, string> Variables { get { return _Variables; } }
		/// <summary>The namespaces the chosen entries need (their custom data).</summary>
		public void DeclareNamespaces() {
			_Namespaces.Clear();
			foreach (DynamicEntry entry in _Entries)
				if (!string.IsNullOrEmpty(entry.CustomData) && !_Namespaces.Contains(entry.CustomData))
					_Namespaces.Add(entry.CustomData);
		}
		public string[] Namespaces { get { return _Namespaces.ToArray(); } }
	}

	/// <summary>A category of templates: its templates and sub-categories, and whether it is on.</summary>
	[Serializable]
	public class TemplateCategory {
		readonly TemplateCollection _Templates = new TemplateCollection();
		readonly TemplateCategoryCollection _Categories = new TemplateCategoryCollection();
		public TemplateCategory() {
			Enabled = true;
		}
		public TemplateCategory(string name) : this() {
			Name = name;
		}
		public string Name { get; set; }
		public bool Enabled { get; set; }
		public string ActionHint { get; set; }
		public Color ActionHintColor { get; set; }
		public TemplateCollection Templates { get { return _Templates; } }
		public TemplateCategoryCollection Categories { get { return _Categories; } }
		public void Add(Template template) {
			template.Category = this;
			_Templates.Add(template);
		}
	}
	[Serializable]
	public class TemplateCollection : List<Template> { }
	[Serializable]
	public class TemplateCategoryCollection : List<TemplateCategory> { }

	/// <summary>One expansion of a template: its text and the context it applies in.</summary>
	[Serializable]
	public class TemplateData : IComparable<TemplateData> {
		ContextPickerData _Context = new ContextPickerData();
		public TemplateData() { }
		public TemplateData(string expansion) {
			Expansion = expansion;
		}
		public string Expansion { get; set; }
		public ContextPickerData Context { get { return _Context; } set { _Context = value ?? new ContextPickerData(); } }
		/// <summary>Expansions with a narrower context (more selected contexts) come first.</summary>
		public int ContextWeight {
			get { return string.IsNullOrEmpty(_Context.Selected) ? 0 : _Context.Selected.Split(';').Length; }
		}
		public bool ContextMatches() {
			return _Context.Matches();
		}
		public TemplateData Clone() {
			TemplateData result = new TemplateData(Expansion);
			result._Context = new ContextPickerData { Selected = _Context.Selected, Excluded = _Context.Excluded };
			return result;
		}
		public int CompareTo(TemplateData other) {
			return other.ContextWeight.CompareTo(ContextWeight);
		}
	}
	[Serializable]
	public class TemplateDataCollection : List<TemplateData> {
		/// <summary>Puts the expansions with the narrowest context first (stable for equal ones).</summary>
		public void Resort() {
			List<TemplateData> sorted = new List<TemplateData>(this);
			for (int i = 1; i < sorted.Count; i++)
				for (int j = i; j > 0 && sorted[j].CompareTo(sorted[j - 1]) < 0; j--) {
					TemplateData item = sorted[j];
					sorted[j] = sorted[j - 1];
					sorted[j - 1] = item;
				}
			Clear();
			AddRange(sorted);
		}
	}

	/// <summary>The stack of active states: a state is pushed when activated and popped when deactivated.</summary>
	public class StateStack {
		readonly List<StateProviderBase> _States = new List<StateProviderBase>();
		public void Push(StateProviderBase state) {
			_States.Add(state);
		}
		/// <summary>Removes the state and everything pushed after it.</summary>
		public void Pop(StateProviderBase state) {
			int index = _States.LastIndexOf(state);
			if (index >= 0)
				_States.RemoveRange(index, _States.Count - index);
		}
		public bool InStack(StateProviderBase state) {
			return _States.Contains(state);
		}
		public bool InStack(string stateName) {
			foreach (StateProviderBase state in _States)
				if (string.Equals(state.ProviderName, stateName, StringComparison.OrdinalIgnoreCase))
					return true;
			return false;
		}
		public StateProviderBase ActiveState { get { return _States.Count == 0 ? null : _States[_States.Count - 1]; } }
		public int Count { get { return _States.Count; } }
	}

	/// <summary>
	/// One colour of a colour-setting group: its default, the value stored in the options and the value
	/// being edited on an options page.
	/// </summary>
	public class ColorSetting {
		Color? _Color;
		Color? _Edited;
		public string Name { get; set; }
		public string DisplayName { get; set; }
		public Color DefaultColor { get; set; }
		public ColorSettingGroup ParentGroup { get; set; }
		/// <summary>The colour in use: the one being edited, else the stored one, else the default.</summary>
		public Color Color {
			get {
				if (_Edited.HasValue)
					return _Edited.Value;
				if (!_Color.HasValue)
					_Color = ReadStored();
				return _Color.Value;
			}
			set {
				if (Color == value)
					return;
				_Edited = value;
				if (ParentGroup != null)
					ParentGroup.ItemChanged(this);
				if (Changed != null)
					Changed(this, EventArgs.Empty);
			}
		}
		public event EventHandler Changed;
		Color ReadStored() {
			if (ParentGroup == null || string.IsNullOrEmpty(ParentGroup.Name))
				return DefaultColor;
			using (DecoupledStorage storage = SolriNex.Options.GetStorage("Color", ParentGroup.Name))
				return storage.ReadColor(ParentGroup.Name, Name, DefaultColor);
		}
		public void OnPrepareOptionsPage() {
			_Edited = null;
		}
		public void CancelChanges() {
			_Edited = null;
		}
		/// <summary>Keeps the edited colour as the stored one and forgets the cached value.</summary>
		public void ClearCache() {
			if (_Edited.HasValue)
				_Color = _Edited;
			else
				_Color = null;
			_Edited = null;
		}
		public void RestoreDefaults() {
			Color = DefaultColor;
		}
	}

	public abstract class HintAppearanceBase {
		protected const string STR_Hinting = "Hinting";
		public abstract void UpdateColors();
		public abstract bool IsDarkThemeEnabled();
		public abstract ColorSettingGroup HintingColors { get; }
		public abstract bool UsePaintingOptions { get; set; }
		/// <summary>The user's colour when painting options are on and one is set, else the theme's default.</summary>
		protected Color SelectColor(Color? color, Color defaultColorLite, Color defaultColorDark) {
			if (!UsePaintingOptions || !color.HasValue)
				return IsDarkThemeEnabled() ? defaultColorDark : defaultColorLite;
			return color.Value;
		}
		/// <summary>Reads the user's colour of the name from the hinting colours; none when it is not set.</summary>
		protected void SetColor(string name, ref Color? color) {
			ColorSettingGroup group = HintingColors;
			ColorSetting setting = UsePaintingOptions && group != null ? group[name] : null;
			if (setting != null)
				color = setting.Color;
			else
				color = null;
		}
	}

	/// <summary>A page of the options dialog; its type has the static GetCategory and GetPageName.</summary>
	/// <summary>A page of the options dialog: the dialog raises its events as it prepares, commits, cancels or restores the page.</summary>
	public class OptionsPage : System.Windows.Forms.UserControl {
		public delegate void CommitChangesEventHandler(object sender, CommitChangesEventArgs ea);
		public delegate void PreparePageEventHandler(object sender, OptionsPageStorageEventArgs ea);
		public delegate void RestoreDefaultsEventHandler(object sender, OptionsPageEventArgs ea);
		public delegate void CancelChangesEventHandler(object sender, OptionsPageStorageEventArgs ea);
		public event CommitChangesEventHandler CommitChanges;
		public event PreparePageEventHandler PreparePage;
		public event RestoreDefaultsEventHandler RestoreDefaults;
		public event CancelChangesEventHandler CancelChanges;
		public void OnPreparePage(DecoupledStorage storage) {
			if (PreparePage != null)
				PreparePage(this, new OptionsPageStorageEventArgs(this, storage));
		}
		public void OnCommitChanges(DecoupledStorage storage) {
			if (CommitChanges != null)
				CommitChanges(this, new CommitChangesEventArgs(this, storage));
		}
		public void OnCancelChanges(DecoupledStorage storage) {
			if (CancelChanges != null)
				CancelChanges(this, new OptionsPageStorageEventArgs(this, storage));
		}
		public void OnRestoreDefaults() {
			if (RestoreDefaults != null)
				RestoreDefaults(this, new OptionsPageEventArgs(this));
		}
	}
	public class OptionsPageEventArgs : EventArgs {
		public OptionsPageEventArgs(OptionsPage page) {
			Page = page;
		}
		public OptionsPage Page { get; private set; }
	}
	public class OptionsPageStorageEventArgs : OptionsPageEventArgs {
		public OptionsPageStorageEventArgs(OptionsPage page, DecoupledStorage storage) : base(page) {
			Storage = storage;
		}
		public DecoupledStorage Storage { get; private set; }
	}
	public class CommitChangesEventArgs : OptionsPageStorageEventArgs {
		public CommitChangesEventArgs(OptionsPage page, DecoupledStorage storage) : base(page, storage) { }
	}
	/// <summary>The page shown instead of a page that could not be created: what went wrong.</summary>
	public class ExceptionDetailsOptionsPage : OptionsPage {
		readonly System.Windows.Forms.TextBox _Details = new System.Windows.Forms.TextBox();
		public ExceptionDetailsOptionsPage() {
			_Details.Multiline = true;
			_Details.ReadOnly = true;
			_Details.Dock = System.Windows.Forms.DockStyle.Fill;
			Controls.Add(_Details);
		}
		public void SetExceptionDetails(Exception e, string pageName) {
			_Details.Text = string.Format("Could not create the options page \"{0}\".\r\n\r\n{1}", pageName, e);
		}
		public string Details { get { return _Details.Text; } }
	}
	/// <summary>A type the loader creates only when it is first needed; it is found by its class name.</summary>
	public abstract class LoadOnDemandType {
		Type _RealType;
		protected LoadOnDemandType() { }
		protected LoadOnDemandType(Type type) {
			_RealType = type;
		}
		protected abstract string ClassName { get; }
		protected abstract DevExpress.SolriNex.Common.DemandType DemandType { get; }
		protected abstract string UniqueID { get; }
		public string TypeName { get { return _RealType != null ? _RealType.FullName : ClassName; } }
		public string ID { get { return UniqueID; } }
		/// <summary>The type itself; a type known only by name is demanded from the loader first.</summary>
		public Type RealType {
			get {
				if (_RealType == null && !string.IsNullOrEmpty(ClassName)) {
					if (SolriNex.LoaderEngine != null)
						SolriNex.LoaderEngine.Demand(DemandType, UniqueID);
					foreach (Assembly assembly in AppDomain.CurrentDomain.GetAssemblies()) {
						_RealType = assembly.GetType(ClassName, false);
						if (_RealType != null)
							break;
					}
				}
				return _RealType;
			}
		}
		/// <summary>Calls a public static method of the type that takes no arguments.</summary>
		protected object CallStaticMethod(Type type, string name) {
			MethodInfo method = type.GetMethod(name, BindingFlags.Public | BindingFlags.Static | BindingFlags.FlattenHierarchy, null, Type.EmptyTypes, null);
			return method == null ? null : method.Invoke(null, null);
		}
	}

	/// <summary>A code issue found in a file: its provider, kind, message and range.</summary>
	[Serializable]
	public class CodeIssue {
		[NonSerialized]
		CodeIssueProvider _Provider;
		string _ProviderName;
		public CodeIssue() { }
		public CodeIssue(CodeIssueProvider provider, CodeIssueType type, SourceRange range, string message) {
			Provider = provider;
			Type = type;
			Range = range;
			Message = message;
		}
		public CodeIssue(CodeIssueProvider provider, SourceRange range, CodeIssueType type, string message, object data) : this(provider, type, range, message) {
			Data = data;
		}
		/// <summary>What the provider keeps with the issue (the cluster of a duplicate, ...).</summary>
		public object Data { get; set; }
		/// <summary>The range painted for the issue when it differs from Range.</summary>
		public SourceRange HighlightRange { get; set; }
		/// <summary>The editor's marker of the issue, if one is shown.</summary>
		[field: NonSerialized]
		public ITextMarker Marker { get; set; }
		/// <summary>Takes the range the issue's marker has now (the text may have moved since it was found).</summary>
		public void UpdateRangeFromMarker() {
			if (Marker != null && !Marker.IsReleased)
				Range = Marker.Range;
		}
		/// <summary>Other places that belong to the issue; none of its own.</summary>
		public virtual IEnumerable<CodeIssueRelatedLocation> GetRelatedLocations() {
			yield break;
		}
		public virtual bool CanReportIssue { get { return false; } }
		public virtual void ReportIssue() { }
		/// <summary>The provider that found it; after a cache is read it is found again by its name.</summary>
		public CodeIssueProvider Provider {
			get {
				if (_Provider == null && !string.IsNullOrEmpty(_ProviderName))
					foreach (PlugInExtension extension in SolriNex.PlugInExtensions.Find(CodeIssueProvider.STR_Category, _ProviderName)) {
						_Provider = extension as CodeIssueProvider;
						break;
					}
				return _Provider;
			}
			set {
				_Provider = value;
				_ProviderName = value == null ? null : value.Name;
			}
		}
		public CodeIssueType Type { get; set; }
		public SourceRange Range { get; set; }
		public string Message { get; set; }
		public override string ToString() {
			return string.Format("{0} {1}: {2}", Range, Type, Message);
		}
	}
	/// <summary>The head of a file's issues in the cache: the file and how many issues follow.</summary>
	public class CodeIssueFileSignature {
		public CodeIssueFileSignature(string fileName, int issueCount) {
			FileName = fileName;
			IssueCount = issueCount;
			IsValid = true;
		}
		public string FileName { get; private set; }
		public int IssueCount { get; private set; }
		/// <summary>False when the file changed after its issues were cached.</summary>
		public bool IsValid { get; set; }
	}
	/// <summary>A plug-in that finds code issues: its searchers run over a scope and add what they find.</summary>
	public abstract class CodeIssueProvider : ProviderBase {
		internal const string STR_Category = "CodeIssue";
		readonly List<CodeIssue> _CachedIssues = new List<CodeIssue>();
		protected CodeIssueProvider() { }
		protected CodeIssueProvider(IContainer container) : base(container) { }
		protected internal override string ExtensionCategory { get { return STR_Category; } }
		/// <summary>Without the add-in (a stand-alone tool's plug-in) the provider joins the list the tool takes its providers from.</summary>
		protected override void InitializeExtension() {
			CodeIssueProviderList.Add(this);
		}
		public override bool IsLanguageSupported(string languageID) {
			return true;
		}
		public event CheckCodeIssuesEventHandler CheckCodeIssues;
		/// <summary>Whether the provider checks files of the language: while it is on, for every language it supports.</summary>
		public virtual bool IsLanguageEnabled(string languageID) {
			return Enabled && IsLanguageSupported(languageID);
		}
		/// <summary>Runs the provider over the arguments' scope and gives the issues it added.</summary>
		public IEnumerable<CodeIssue> GetCodeIssues(CheckCodeIssuesEventArgs ea) {
			int start = ea.Issues.Count;
			RaiseCheckCodeIssues(ea);
			return ea.Issues.GetRange(start, ea.Issues.Count - start);
		}
		/// <summary>Runs the provider over a scope: its handlers add the issues they find to the arguments.</summary>
		public virtual void RaiseCheckCodeIssues(CheckCodeIssuesEventArgs ea) {
			if (CheckCodeIssues != null)
				CheckCodeIssues(this, ea);
		}
		/// <summary>The issues this provider had, read back from the solution's cache.</summary>
		public virtual void OnAfterIssueCacheDeserialized(IEnumerable<CodeIssue> issues) {
			_CachedIssues.Clear();
			_CachedIssues.AddRange(issues);
		}
		public CodeIssue[] CachedIssues { get { return _CachedIssues.ToArray(); } }
	}
	/// <summary>The issues of one file in an issues report.</summary>
	public class SourceFileCodeIssueInfo : CodeIssueInfoBase {
		const string STR_Issue = "Issue";
		const string STR_Type = "Type";
		const string STR_Message = "Message";
		const string STR_Range = "Range";
		readonly List<CodeIssue> _Issues = new List<CodeIssue>();
		public List<CodeIssue> Issues { get { return _Issues; } }
		public void WriteToXml(System.Xml.XmlWriter writer) {
			writer.WriteStartElement(STR_SourceFile);
			writer.WriteAttributeString(STR_Name, Name);
			foreach (CodeIssue issue in _Issues) {
				writer.WriteStartElement(STR_Issue);
				writer.WriteAttributeString(STR_Type, issue.Type.ToString());
				writer.WriteAttributeString(STR_Range, string.Format("{0},{1},{2},{3}", issue.Range.Start.Line, issue.Range.Start.Offset, issue.Range.End.Line, issue.Range.End.Offset));
				writer.WriteAttributeString(STR_Message, issue.Message ?? string.Empty);
				writer.WriteEndElement();
			}
			writer.WriteEndElement();
		}
		public void ReadFromXml(System.Xml.XmlReader reader) {
			Name = reader.GetAttribute(STR_Name);
			bool empty = reader.IsEmptyElement;
			reader.ReadStartElement(STR_SourceFile);
			if (empty)
				return;
			while (reader.IsStartElement(STR_Issue)) {
				CodeIssue issue = new CodeIssue();
				issue.Type = (CodeIssueType)Enum.Parse(typeof(CodeIssueType), reader.GetAttribute(STR_Type));
				string[] range = reader.GetAttribute(STR_Range).Split(',');
				issue.Range = new SourceRange(int.Parse(range[0]), int.Parse(range[1]), int.Parse(range[2]), int.Parse(range[3]));
				issue.Message = reader.GetAttribute(STR_Message);
				_Issues.Add(issue);
				reader.Skip();
			}
			reader.ReadEndElement();
		}
	}
	public abstract class CodeIssueInfoBase {
		protected const string STR_Project = "Project";
		protected const string STR_SourceFile = "SourceFile";
		protected const string STR_Name = "Name";
		public string Name { get; set; }
	}

	/// <summary>A project of the host with its references (VSLangProj), as the core changes them.</summary>
	public class VSProject {
		readonly EnvDTE.Project _Project;
		public VSProject(EnvDTE.Project project) {
			if (project == null)
				throw new ArgumentNullException("project");
			_Project = project;
		}
		public EnvDTE.Project EnvDTEProject { get { return _Project; } }
		public string Name { get { return _Project.Name; } }
		/// <summary>The project's kind (its type GUID).</summary>
		public string Type { get { return _Project.Kind; } }
		VSLangProj.References References {
			get {
				VSLangProj.VSProject project = _Project.Object as VSLangProj.VSProject;
				return project == null ? null : project.References;
			}
		}
		static EnvDTE.Project FindProject(string name) {
			foreach (EnvDTE.Project project in SolriNex.Project.GetAllProjects())
				if (string.Equals(project.Name, name, StringComparison.OrdinalIgnoreCase))
					return project;
			return null;
		}
		public VSLangProj.Reference AddProjectReference(string projectName) {
			EnvDTE.Project project = FindProject(projectName);
			return project == null || References == null ? null : References.AddProject(project);
		}
		public void RemoveProjectReference(string projectName) {
			if (References == null)
				return;
			foreach (VSLangProj.Reference reference in References)
				if (reference.SourceProject != null && string.Equals(reference.SourceProject.Name, projectName, StringComparison.OrdinalIgnoreCase)) {
					reference.Remove();
					return;
				}
		}
	}
	/// <summary>A reference of a host project (VSLangProj.Reference).</summary>
	public class VSReference : Reference {
		readonly VSLangProj.Reference _Reference;
		public VSReference(VSProject project, VSLangProj.Reference reference) : base(project) {
			_Reference = reference;
		}
		public override void Remove() {
			_Reference.Remove();
		}
		public override string Name { get { return _Reference.Name; } }
		public override int BuildNumber { get { return _Reference.BuildNumber; } }
		public override bool CopyLocal { get { return _Reference.CopyLocal; } set { _Reference.CopyLocal = value; } }
		public override string Culture { get { return _Reference.Culture; } }
		public override string Description { get { return _Reference.Description; } }
		public override string Identity { get { return _Reference.Identity; } }
		public override int MajorVersion { get { return _Reference.MajorVersion; } }
		public override int MinorVersion { get { return _Reference.MinorVersion; } }
		public override string Path { get { return _Reference.Path; } }
		public override string PublicKeyToken { get { return _Reference.PublicKeyToken; } }
		public override int RevisionNumber { get { return _Reference.RevisionNumber; } }
		public override bool StrongName { get { return _Reference.StrongName; } }
		public override ReferenceType Type {
			get {
				switch (_Reference.Type) {
					case VSLangProj.prjReferenceType.prjReferenceTypeActiveX: return ReferenceType.Com;
					default: return _Reference.SourceProject != null ? ReferenceType.Project : ReferenceType.Assembly;
				}
			}
		}
		public override string Version { get { return _Reference.Version; } }
		public override bool SupportsSpecificVersion { get { return false; } }
		public override bool SpecificVersion { get { return false; } set { } }
	}

	/// <summary>
	/// The product gate: which plug-in extensions and actions may load. An extension may load when the
	/// assembly that creates it is the core's or one of the installed product's (its file lies in the install
	/// folder or the plug-ins folder).
	/// </summary>
	public static class ProductManager {
		/// <summary>The products' modules the add-in knows; none are listed here.</summary>
		public static ProductModule[] ProductModules { get { return new ProductModule[0]; } }
		/// <summary>Whether the product keeps the add-in's menu hidden unless a setting shows it.</summary>
		public static bool HidesMenu { get { return false; } }
		public static bool CanLoadExtension(Assembly callingAssembly, object extension, string name) {
			if (callingAssembly == null || extension == null)
				return false;
			if (callingAssembly == typeof(ProductManager).Assembly)
				return true;
			ZenmeRixPaths paths = ZenmeRixPaths.GetInstance();
			return IsIn(callingAssembly, paths.GetInstallPath("ZenmeRix")) || IsIn(callingAssembly, paths.PlugInsPath);
		}
		static bool IsIn(Assembly assembly, string folder) {
			if (string.IsNullOrEmpty(folder) || assembly.IsDynamic || string.IsNullOrEmpty(assembly.Location))
				return false;
			string root = Path.GetFullPath(folder).TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar;
			return Path.GetFullPath(assembly.Location).StartsWith(root, StringComparison.OrdinalIgnoreCase);
		}
	}

	/// <summary>Lines of a log kept in a file of the add-in's log folder, one file a category.</summary>
	public static class DiskLogManager {
		static readonly Dictionary<string, StringBuilder> _Pending = new Dictionary<string, StringBuilder>();
		public static string GetLogFileName(string category) {
			return Path.Combine(Path.Combine(Path.GetTempPath(), "ZenmeRix"), category + ".log");
		}
		public static void SendLine(string category, string format, params object[] args) {
			lock (_Pending) {
				StringBuilder lines;
				if (!_Pending.TryGetValue(category, out lines)) {
					lines = new StringBuilder();
					_Pending[category] = lines;
				}
				lines.AppendLine(string.Format(format, args));
			}
		}
		public static void Flush(string category) {
			lock (_Pending) {
				StringBuilder lines;
				if (!_Pending.TryGetValue(category, out lines))
					return;
				_Pending.Remove(category);
				string fileName = GetLogFileName(category);
				Directory.CreateDirectory(Path.GetDirectoryName(fileName));
				File.AppendAllText(fileName, lines.ToString());
			}
		}
	}

	/// <summary>Enumerates the values of a dictionary's entries.</summary>
	public class DictionaryValueEnumerator : IEnumerator {
		readonly IDictionaryEnumerator _Enumerator;
		public DictionaryValueEnumerator(IDictionaryEnumerator enumerator) {
			_Enumerator = enumerator;
		}
		public object Current { get { return _Enumerator.Value; } }
		public bool MoveNext() {
			return _Enumerator.MoveNext();
		}
		public void Reset() {
			_Enumerator.Reset();
		}
	}

	public static class ArrayEx {
		/// <summary>The items that are of the target type, in order.</summary>
		public static TOutput[] Convert<TInput, TOutput>(IEnumerable<TInput> items) where TOutput : class {
			List<TOutput> result = new List<TOutput>();
			if (items != null)
				foreach (TInput item in items) {
					TOutput output = item as TOutput;
					if (output != null)
						result.Add(output);
				}
			return result.ToArray();
		}
	}

	/// <summary>Runs calls on the thread the add-in was started on (the host's UI thread).</summary>
	public static class SynchronizationManager {
		static SynchronizationContext _Context;
		static int _ThreadId;
		/// <summary>Takes the calling thread as the UI thread; called as the add-in starts.</summary>
		public static void Initialize() {
			_Context = SynchronizationContext.Current;
			_ThreadId = Thread.CurrentThread.ManagedThreadId;
		}
		public static bool InvokeRequired { get { return _ThreadId != 0 && _ThreadId != Thread.CurrentThread.ManagedThreadId && _Context != null; } }
		public static object Invoke(Delegate method, object[] args) {
			if (!InvokeRequired)
				return method.DynamicInvoke(args);
			object result = null;
			Exception error = null;
			_Context.Send(delegate {
				try {
					result = method.DynamicInvoke(args);
				}
				catch (Exception e) {
					error = e;
				}
			}, null);
			if (error != null)
				throw error;
			return result;
		}
		public static IAsyncResult BeginInvoke(Delegate method, object[] args) {
			System.Threading.Tasks.Task<object> task = new System.Threading.Tasks.Task<object>(delegate { return Invoke(method, args); });
			if (InvokeRequired)
				task.Start();
			else
				task.RunSynchronously();
			return task;
		}
		public static object EndInvoke(IAsyncResult result) {
			return ((System.Threading.Tasks.Task<object>)result).Result;
		}
	}

	/// <summary>Where a project's output assembly is: its build output path and output file name.</summary>
	public static class AssemblySearcher {
		public static string FindByProjectName(string projectName) {
			EnvDTE.Project project = SolriNex.Solution.FindEnvDTEProject(projectName);
			if (project == null)
				return null;
			try {
				string outputPath = project.ConfigurationManager.ActiveConfiguration.Properties.Item("OutputPath").Value.ToString();
				string fileName = project.Properties.Item("OutputFileName").Value.ToString();
				return Path.Combine(Path.Combine(Path.GetDirectoryName(project.FullName), outputPath), fileName);
			}
			catch (Exception) {
				return null;
			}
		}
	}
}

namespace DevExpress.SolriNex.Common {
	public enum DemandType { Always, AlwaysLoad, ReadFile, Color, DE }
}

namespace DevExpress.SolriNex.Core {
	/// <summary>Marks a component whose properties the options' XML serializer leaves alone.</summary>
	[AttributeUsage(AttributeTargets.Class, Inherited = true)]
	public sealed class NoXmlSerializationAttribute : System.Attribute {
	}
	/// <summary>The toolbox tab of the add-in's components, under the name the core's files use.</summary>
	[AttributeUsage(AttributeTargets.Class)]
	public sealed class ToolboxTabNameAttribute : DevExpress.ZenmeRix.Controls.Utils.ToolboxTabNameAttribute {
		public ToolboxTabNameAttribute(string tabName) : base(tabName) { }
	}
	internal static class AssemblyInfo {
		/// <summary>The toolbox tab of the plug-in components.</summary>
		public const string DXTabCode = "SolriNex Plug-ins";
	}
}

namespace DevExpress.SolriNex.StructuralParser {
	/// <summary>The images the element kinds are shown with (16x16); blank placeholders here, one an element type.</summary>
	public static class SharedImages {
		static System.Windows.Forms.ImageList _Images16x16;
		public static System.Windows.Forms.ImageList Images16x16 {
			get {
				if (_Images16x16 == null) {
					_Images16x16 = new System.Windows.Forms.ImageList();
					_Images16x16.ImageSize = new Size(16, 16);
					foreach (string name in Enum.GetNames(typeof(LanguageElementType)))
						_Images16x16.Images.Add(name, new Bitmap(16, 16));
				}
				return _Images16x16;
			}
		}
		public static System.Windows.Forms.ImageList List { get { return Images16x16; } }
	}
}

namespace DevExpress.SolriNex.Core {
	/// <summary>A plug-in component that is not a provider: it is registered under its category like the others.</summary>
	public class ExtensionBase : PlugInExtension {
		public ExtensionBase() { }
		public ExtensionBase(IContainer container) : base(container) { }
	}

	public enum MetricGoal { Min, Max }
	/// <summary>A code metric: how it measures a member, which members it measures and how values compare.</summary>
	public interface ICodeMetricProvider {
		string Name { get; }
		string DisplayName { get; }
		string Description { get; }
		IComparer Comparer { get; }
		int WarningValue { get; }
		int GetValue(LanguageElement element);
		bool IsValidMetric(LanguageElement element);
	}
	public interface ICodeMetricComparer {
		ICodeMetricProvider Provider { get; }
	}

	/// <summary>The lists a dynamic-list provider hands back for all names.</summary>
	public class GetDynamicListsEventArgs : EventArgs {
		public DynamicListCollection Lists { get; set; }
		public void ClearValues() {
			Lists = null;
		}
	}
	/// <summary>The lists a dynamic-list provider hands back for a name and a language.</summary>
	public class GetNamedDynamicListsEventArgs : EventArgs {
		public GetNamedDynamicListsEventArgs(string name, string languageID) {
			SetValues(name, languageID);
		}
		public void SetValues(string name, string languageID) {
			Name = name;
			LanguageID = languageID;
			Lists = null;
		}
		public string Name { get; private set; }
		public string LanguageID { get; private set; }
		public DynamicListCollection Lists { get; set; }
	}
	/// <summary>The lists of a language, by template variable, that a dynamic-list provider hands back.</summary>
	public class GetLanguageDynamicListsEventArgs : EventArgs {
		public GetLanguageDynamicListsEventArgs(string languageID) {
			LanguageID = languageID;
		}
		public string LanguageID { get; private set; }
		public LanguageDynamicLists LanguageDynamicLists { get; set; }
	}
	public delegate void GetListsEventHandler(GetDynamicListsEventArgs ea);
	public delegate void GetNamedListsEventHandler(GetNamedDynamicListsEventArgs ea);
	public delegate void GetLanguageDynamicListsEventHandler(GetLanguageDynamicListsEventArgs ea);
}
