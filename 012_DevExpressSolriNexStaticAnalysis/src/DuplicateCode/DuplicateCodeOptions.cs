/*
 * Holds the duplicate-code analysis settings and persists them to a DecoupledStorage, under a
 * General section for analysis behaviour and a ToolWindowOptions section for display choices. The
 * constructor applies the built-in defaults. Load overwrites each field with the stored value, or
 * with that same default when a key is absent, and Save writes every field back under the same
 * section and key. Both Load and Save wrap the storage in a using block, so the object passed in
 * is disposed when they return and a fresh one is needed for each call. LoadFrom combines
 * construction and Load in one step.
 */
using DevExpress.SolriNex.Core;
using DevExpress.SolriNex.StructuralParser.CodeAnalysis.Duplication;

namespace DevExpress.SolriNex.StaticAnalysisTools.DuplicateCode {
	public class DuplicateCodeOptions {
		/// <summary>
		/// Section and key names shared by Load and Save. Renaming one makes previously saved
		/// values unreadable, so Load falls back to the default for that setting.
		/// </summary>
		private const string StrGeneral = "General";
		private const string StrUseRealTimeAnalysis = "UseRealTimeAnalysis";
		private const string StrAnalysisLevel = "AnalysisLevel";
		private const string StrTimeSpan = "TimeSpan";
		private const string StrTimeSpanEnabled = "TimeSpanEnabled";
		private const string StrChangedLinesCountChecking = "ChangedLinesCountChecking";
		private const string StrChangedLinesCountCheckingEnabled = "ChangedLinesCountCheckingEnabled";
		private const string StrAnalyzeOnSolutionOpen = "AnalyzeOnSolutionOpen";
		private const string StrAnalyzeOnFileAddRemove = "AnalyzeOnFileAddRemove";
		private const string StrAnalyzeOnProjectAddRemove = "AnalyzeOnProjectAddRemove";
		private const string StrDrawLinks = "DrawLinks";
		private const string StrSortByConsolidationAvailability = "SortByConsolidationAvailability";
		private const string StrToolWindowOptions = "ToolWindowOptions";
		private const string StrShowProjects = "ShowProjects";
		private const string StrShowFiles = "ShowFiles";
		private const string StrUseExtendedClustersView = "UseExtendedClustersView";
		private const string StrSyncScrollBars = "SyncScrollBars";
		private const string StrShowLog = "ShowLog";
		private const string StrCodeViewOrientation = "CodeViewOrientation";
		private const bool BoolDefaultCodeIssuesEnabled = false;
		/// <summary>
		/// These defaults serve both ResetToDefaults and the fallback values passed to the storage
		/// reads in Load, so a setting that was never saved loads the same as in a freshly
		/// constructed instance.
		/// </summary>
		private const bool BoolDefaultUseRealTimeAnalysis = false;
		private const DuplicateCodeAnalysisBlockLevel DefaultAnalysisLevel = DuplicateCodeAnalysisBlockLevel.Method;
		private const bool BoolDefaultTimeSpanEnabled = true;
		/// <summary>
		/// This default of 60 is also the replacement Load uses for any stored time span below 1.
		/// </summary>
		private const double DoubleDefaultTimeSpan = 60;
		private const bool BoolDefaultChangedLinesCountCheckingEnabled = true;
		/// <summary>
		/// Default for ChangedLinesCountChecking. Neither Load nor the setter range-checks this
		/// value, so a stored zero or negative count is kept as is.
		/// </summary>
		private const int IntDefaultChangedLinesCountChecking = 25;
		private const bool BoolDefaultAnalyzeOnSolutionOpen = true;
		private const bool BoolDefaultAnalyzeOnFileAddRemove = true;
		private const bool BoolDefaultAnalyzeOnProjectAddRemove = true;
		private const bool BoolDefaultDrawLinks = true;
		private const bool BoolDefaultSortByConsolidationAvailability = false;
		private const bool BoolDefaultShowProjects = false;
		private const bool BoolDefaultShowFiles = false;
		private const bool BoolDefaultUseExtendedClustersView = true;
		private const bool BoolDefaultSyncScrollBars = true;
		private const bool BoolDefaultShowLog = false;
		private const CodeViewOrientation DefaultCodeViewOrientation = CodeViewOrientation.Vert;
		/// <summary>
		/// Backing fields. Each one is set by ResetToDefaults, overwritten by Load and written by
		/// Save, so a new option needs an entry in all three, plus a constant key and a default.
		/// </summary>
		private double _TimeSpan;
		private bool _TimeSpanEnabled;
		private bool _UseRealTimeAnalysis;
		private bool _AnalyzeOnSolutionOpen;
		private bool _AnalyzeOnFileAddRemove;
		private bool _AnalyzeOnProjectAddRemove;
		private bool _DrawLinks;
		private DuplicateCodeAnalysisBlockLevel _AnalysisLevel;
		private bool _ChangedLinesCountCheckingEnabled;
		private int _ChangedLinesCountChecking;
		private bool _SortByConsolidationAvailability;
		private bool _ShowProjects;
		private bool _ShowFiles;
		private bool _UseExtendedClustersView;
		private bool _SyncScrollBars;
		private bool _ShowLog;
		private CodeViewOrientation _CodeViewOrientation;
		/// <summary>
		/// Calling ResetToDefaults here means an instance never has unset fields. This matters
		/// because Load returns early on a null storage.
		/// </summary>
		public DuplicateCodeOptions() {
			ResetToDefaults();
		}
		/// <summary>
		/// Restores every field to its constant default without touching any storage. The reset
		/// values are persisted only when Save is called.
		/// </summary>
		public void ResetToDefaults() {
			_UseRealTimeAnalysis = BoolDefaultUseRealTimeAnalysis;
			_AnalysisLevel = DefaultAnalysisLevel;
			_TimeSpan = DoubleDefaultTimeSpan;
			_TimeSpanEnabled = BoolDefaultTimeSpanEnabled;
			_ChangedLinesCountCheckingEnabled = BoolDefaultChangedLinesCountCheckingEnabled;
			_ChangedLinesCountChecking = IntDefaultChangedLinesCountChecking;
			_AnalyzeOnSolutionOpen = BoolDefaultAnalyzeOnSolutionOpen;
			_AnalyzeOnFileAddRemove = BoolDefaultAnalyzeOnFileAddRemove;
			_AnalyzeOnProjectAddRemove = BoolDefaultAnalyzeOnProjectAddRemove;
			_DrawLinks = BoolDefaultDrawLinks;
			_SortByConsolidationAvailability = BoolDefaultSortByConsolidationAvailability;
			_ShowProjects = BoolDefaultShowProjects;
			_ShowFiles = BoolDefaultShowFiles;
			_UseExtendedClustersView = BoolDefaultUseExtendedClustersView;
			_SyncScrollBars = BoolDefaultSyncScrollBars;
			_ShowLog = BoolDefaultShowLog;
			_CodeViewOrientation = DefaultCodeViewOrientation;
		}
		/// <summary>
		/// Starts from defaults, so a null storage yields an instance holding default values.
		/// </summary>
		public static DuplicateCodeOptions LoadFrom(DecoupledStorage storage) {
			DuplicateCodeOptions options = new DuplicateCodeOptions();
			options.Load(storage);
			return options;
		}
		/// <summary>
		/// A null storage leaves every field unchanged rather than resetting it.
		/// </summary>
		public void Load(DecoupledStorage storage) {
			if (storage == null)
				return;
			// Disposal also happens if a read throws. In that case the fields read so far are
			// updated and the rest keep their previous values.
			using (storage) {
				_UseRealTimeAnalysis = storage.ReadBoolean(StrGeneral, StrUseRealTimeAnalysis, BoolDefaultUseRealTimeAnalysis);
				_AnalysisLevel = storage.ReadEnum<DuplicateCodeAnalysisBlockLevel>(StrGeneral, StrAnalysisLevel, DefaultAnalysisLevel);
				_TimeSpan = storage.ReadDouble(StrGeneral, StrTimeSpan, DoubleDefaultTimeSpan);
				// Guards against a stored time span under 1: a stored 0.5 or -3 becomes 60, while
				// 1 is kept. The TimeSpan setter applies no such check, so a value below 1 can be
				// saved and is only corrected on the next load.
				if (_TimeSpan < 1)
					_TimeSpan = DoubleDefaultTimeSpan;
				_TimeSpanEnabled = storage.ReadBoolean(StrGeneral, StrTimeSpanEnabled, BoolDefaultTimeSpanEnabled);
				_ChangedLinesCountChecking = storage.ReadInt32(StrGeneral, StrChangedLinesCountChecking, IntDefaultChangedLinesCountChecking);
				_ChangedLinesCountCheckingEnabled = storage.ReadBoolean(StrGeneral, StrChangedLinesCountCheckingEnabled, BoolDefaultChangedLinesCountCheckingEnabled);
				_AnalyzeOnSolutionOpen = storage.ReadBoolean(StrGeneral, StrAnalyzeOnSolutionOpen, BoolDefaultAnalyzeOnSolutionOpen);
				_AnalyzeOnFileAddRemove = storage.ReadBoolean(StrGeneral, StrAnalyzeOnFileAddRemove, BoolDefaultAnalyzeOnFileAddRemove);
				_AnalyzeOnProjectAddRemove = storage.ReadBoolean(StrGeneral, StrAnalyzeOnProjectAddRemove, BoolDefaultAnalyzeOnProjectAddRemove);
				_DrawLinks = storage.ReadBoolean(StrGeneral, StrDrawLinks, BoolDefaultDrawLinks);
				_SortByConsolidationAvailability = storage.ReadBoolean(StrGeneral, StrSortByConsolidationAvailability, BoolDefaultSortByConsolidationAvailability);
				// Display settings are read from ToolWindowOptions rather than General, and Save
				// writes them back to that same section.
				_ShowProjects = storage.ReadBoolean(StrToolWindowOptions, StrShowProjects, BoolDefaultShowProjects);
				_ShowFiles = storage.ReadBoolean(StrToolWindowOptions, StrShowFiles, BoolDefaultShowFiles);
				_UseExtendedClustersView = storage.ReadBoolean(StrToolWindowOptions, StrUseExtendedClustersView, BoolDefaultUseExtendedClustersView);
				_SyncScrollBars = storage.ReadBoolean(StrToolWindowOptions, StrSyncScrollBars, BoolDefaultSyncScrollBars);
				_ShowLog = storage.ReadBoolean(StrToolWindowOptions, StrShowLog, BoolDefaultShowLog);
				_CodeViewOrientation = storage.ReadEnum<CodeViewOrientation>(StrToolWindowOptions, StrCodeViewOrientation, DefaultCodeViewOrientation);
			}
		}
		/// <summary>
		/// Writes the same sections and keys that Load reads, in the same order; a null storage
		/// writes nothing.
		/// </summary>
		public void Save(DecoupledStorage storage) {
			if (storage == null)
				return;
			using (storage) {
				storage.WriteBoolean(StrGeneral, StrUseRealTimeAnalysis, _UseRealTimeAnalysis);
				storage.WriteEnum(StrGeneral, StrAnalysisLevel, _AnalysisLevel);
				storage.WriteDouble(StrGeneral, StrTimeSpan, _TimeSpan);
				storage.WriteBoolean(StrGeneral, StrTimeSpanEnabled, _TimeSpanEnabled);
				storage.WriteInt32(StrGeneral, StrChangedLinesCountChecking, _ChangedLinesCountChecking);
				storage.WriteBoolean(StrGeneral, StrChangedLinesCountCheckingEnabled, _ChangedLinesCountCheckingEnabled);
				storage.WriteBoolean(StrGeneral, StrAnalyzeOnSolutionOpen, _AnalyzeOnSolutionOpen);
				storage.WriteBoolean(StrGeneral, StrAnalyzeOnFileAddRemove, _AnalyzeOnFileAddRemove);
				storage.WriteBoolean(StrGeneral, StrAnalyzeOnProjectAddRemove, _AnalyzeOnProjectAddRemove);
				storage.WriteBoolean(StrGeneral, StrDrawLinks, _DrawLinks);
				storage.WriteBoolean(StrGeneral, StrSortByConsolidationAvailability, _SortByConsolidationAvailability);
				storage.WriteBoolean(StrToolWindowOptions, StrShowProjects, _ShowProjects);
				storage.WriteBoolean(StrToolWindowOptions, StrShowFiles, _ShowFiles);
				storage.WriteBoolean(StrToolWindowOptions, StrUseExtendedClustersView, _UseExtendedClustersView);
				storage.WriteBoolean(StrToolWindowOptions, StrSyncScrollBars, _SyncScrollBars);
				storage.WriteBoolean(StrToolWindowOptions, StrShowLog, _ShowLog);
				storage.WriteEnum(StrToolWindowOptions, StrCodeViewOrientation, _CodeViewOrientation);
			}
		}
		/// <summary>
		/// Returns a new instance on every access, so changing the result never alters the defaults
		/// seen by other callers.
		/// </summary>
		public static DuplicateCodeOptions Default { get { return new DuplicateCodeOptions(); } }
		public bool UseRealTimeAnalysis { get { return _UseRealTimeAnalysis; } set { _UseRealTimeAnalysis = value; } }
		public DuplicateCodeAnalysisBlockLevel AnalysisLevel { get { return _AnalysisLevel; } set { _AnalysisLevel = value; } }
		/// <summary>
		/// No validation here; the lower bound is applied only in Load.
		/// </summary>
		public double TimeSpan { get { return _TimeSpan; } set { _TimeSpan = value; } }
		public bool TimeSpanEnabled { get { return _TimeSpanEnabled; } set { _TimeSpanEnabled = value; } }
		public int ChangedLinesCountChecking { get { return _ChangedLinesCountChecking; } set { _ChangedLinesCountChecking = value; } }
		public bool ChangedLinesCountCheckingEnabled { get { return _ChangedLinesCountCheckingEnabled; } set { _ChangedLinesCountCheckingEnabled = value; } }
		public bool AnalyzeOnSolutionOpen { get { return _AnalyzeOnSolutionOpen; } set { _AnalyzeOnSolutionOpen = value; } }
		public bool AnalyzeOnFileAddRemove { get { return _AnalyzeOnFileAddRemove; } set { _AnalyzeOnFileAddRemove = value; } }
		public bool AnalyzeOnProjectAddRemove { get { return _AnalyzeOnProjectAddRemove; } set { _AnalyzeOnProjectAddRemove = value; } }
		public bool DrawLinks { get { return _DrawLinks; } set { _DrawLinks = value; } }
		public bool SortByConsolidationAvailability { get { return _SortByConsolidationAvailability; } set { _SortByConsolidationAvailability = value; } }
		public bool ShowProjects { get { return _ShowProjects; } set { _ShowProjects = value; } }
		public bool ShowFiles { get { return _ShowFiles; } set { _ShowFiles = value; } }
		public bool UseExtendedClustersView { get { return _UseExtendedClustersView; } set { _UseExtendedClustersView = value; } }
		public bool SyncScrollBars { get { return _SyncScrollBars; } set { _SyncScrollBars = value; } }
		public bool ShowLog { get { return _ShowLog; } set { _ShowLog = value; } }
		public CodeViewOrientation CodeViewOrientation { get { return _CodeViewOrientation; } set { _CodeViewOrientation = value; } }
	}
}
