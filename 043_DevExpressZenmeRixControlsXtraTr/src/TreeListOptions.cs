// Missing own logic of the tree list: its option objects; each change is reported with the option's name.
using System.ComponentModel;
using DevExpress.ZenmeRix.Controls.Utils.Controls;
namespace DevExpress.ZenmeRix.Controls.XtraTreeList {
	public class TreeListOptionsBase : BaseOptions {
		/// <summary>
		/// Subscribers are kept in the base class's ChangedCore event.
		/// </summary>
		public event BaseOptionChangedEventHandler Changed { add { ChangedCore += value; } remove { ChangedCore -= value; } }
		/// <summary>
		/// A change is reported only when the value really changes. Because the field is a bool,
		/// the old value is reported as !value: setting ShowIndicator from true to false reports
		/// true as old and false as new. The field is written before OnChanged, so handlers read
		/// the new value.
		/// </summary>
		protected void SetValue(ref bool field, bool value, string name) {
			if(field == value) return;
			field = value;
			OnChanged(new BaseOptionChangedEventArgs(name, !value, value));
		}
		/// <summary>
		/// The result is true with no owner, an owner without a site, or a site in design mode. It
		/// is false only for a sited owner at run time.
		/// </summary>
		public virtual bool ShouldSerializeCore(IComponent owner) { return owner == null || owner.Site == null || owner.Site.DesignMode; }
	}
	public class TreeListOptionsView : TreeListOptionsBase {
		/// <summary>
		/// These initializers are the defaults. The indicator, column headers, auto width and both
		/// grid lines start on; the summary footer, even and odd row appearances and the auto
		/// filter row start off.
		/// </summary>
		bool showIndicator = true, showColumns = true, showSummaryFooter, autoWidth = true, evenRow, oddRow, showAutoFilterRow, showHorzLines = true, showVertLines = true;
		public bool ShowIndicator { get { return showIndicator; } set { SetValue(ref showIndicator, value, "ShowIndicator"); } }
		public bool ShowColumns { get { return showColumns; } set { SetValue(ref showColumns, value, "ShowColumns"); } }
		public bool ShowSummaryFooter { get { return showSummaryFooter; } set { SetValue(ref showSummaryFooter, value, "ShowSummaryFooter"); } }
		public bool AutoWidth { get { return autoWidth; } set { SetValue(ref autoWidth, value, "AutoWidth"); } }
		public bool EnableAppearanceEvenRow { get { return evenRow; } set { SetValue(ref evenRow, value, "EnableAppearanceEvenRow"); } }
		public bool EnableAppearanceOddRow { get { return oddRow; } set { SetValue(ref oddRow, value, "EnableAppearanceOddRow"); } }
		public bool ShowAutoFilterRow { get { return showAutoFilterRow; } set { SetValue(ref showAutoFilterRow, value, "ShowAutoFilterRow"); } }
		public bool ShowHorzLines { get { return showHorzLines; } set { SetValue(ref showHorzLines, value, "ShowHorzLines"); } }
		public bool ShowVertLines { get { return showVertLines; } set { SetValue(ref showVertLines, value, "ShowVertLines"); } }
	}
	public class TreeListOptionsBehavior : TreeListOptionsBase {
		/// <summary>
		/// Editing, auto node height and smart mouse hover start on. Node dragging, incremental
		/// search, filtering and the indeterminate check state start off.
		/// </summary>
		bool editable = true, dragNodes, allowIncrementalSearch, enableFiltering, autoNodeHeight = true, allowIndeterminateCheckState, smartMouseHover = true;
		public bool Editable { get { return editable; } set { SetValue(ref editable, value, "Editable"); } }
		public bool DragNodes { get { return dragNodes; } set { SetValue(ref dragNodes, value, "DragNodes"); } }
		public bool AllowIncrementalSearch { get { return allowIncrementalSearch; } set { SetValue(ref allowIncrementalSearch, value, "AllowIncrementalSearch"); } }
		public bool EnableFiltering { get { return enableFiltering; } set { SetValue(ref enableFiltering, value, "EnableFiltering"); } }
		public bool AutoNodeHeight { get { return autoNodeHeight; } set { SetValue(ref autoNodeHeight, value, "AutoNodeHeight"); } }
		public bool AllowIndeterminateCheckState { get { return allowIndeterminateCheckState; } set { SetValue(ref allowIndeterminateCheckState, value, "AllowIndeterminateCheckState"); } }
		public bool SmartMouseHover { get { return smartMouseHover; } set { SetValue(ref smartMouseHover, value, "SmartMouseHover"); } }
	}
	public class TreeListOptionsSelection : TreeListOptionsBase {
		bool multiSelect;
		public bool MultiSelect { get { return multiSelect; } set { SetValue(ref multiSelect, value, "MultiSelect"); } }
	}
	public class TreeListOptionsPrint : TreeListOptionsBase {
		/// <summary>
		/// Print styles start off and automatic row height starts on.
		/// </summary>
		bool usePrintStyles, autoRowHeight = true;
		public bool UsePrintStyles { get { return usePrintStyles; } set { SetValue(ref usePrintStyles, value, "UsePrintStyles"); } }
		public bool AutoRowHeight { get { return autoRowHeight; } set { SetValue(ref autoRowHeight, value, "AutoRowHeight"); } }
	}
	public class TreeListOptionsMenu : TreeListOptionsBase {
		bool enableColumnMenu = true;
		public bool EnableColumnMenu { get { return enableColumnMenu; } set { SetValue(ref enableColumnMenu, value, "EnableColumnMenu"); } }
	}
	public class OptionsLayoutTreeList : TreeListOptionsBase {
		bool storeAppearance;
		public bool StoreAppearance { get { return storeAppearance; } set { SetValue(ref storeAppearance, value, "StoreAppearance"); } }
	}
	/// <summary>
	/// This class adds nothing, so its options are those of OptionsLayoutTreeList.
	/// </summary>
	public class TreeListOptionsLayout : OptionsLayoutTreeList { }
	public enum FilterMode { Default, Standard, Smart, Extended }
	public class TreeListOptionsFilter : TreeListOptionsBase {
		/// <summary>
		/// The mode starts at FilterMode.Default, the enum's first value, and the three list and
		/// editor permissions start on.
		/// </summary>
		FilterMode filterMode;
		bool allowColumnMRUFilterList = true, allowMRUFilterList = true, allowFilterEditor = true;
		public FilterMode FilterMode {
			get { return filterMode; }
			set {
				if(filterMode == value) return;
				// The old value must be kept before the field is overwritten, because an enum
				// cannot be derived from the new value the way a bool is in SetValue.
				FilterMode old = filterMode;
				filterMode = value;
				OnChanged(new BaseOptionChangedEventArgs("FilterMode", old, value));
			}
		}
		public bool AllowColumnMRUFilterList { get { return allowColumnMRUFilterList; } set { SetValue(ref allowColumnMRUFilterList, value, "AllowColumnMRUFilterList"); } }
		public bool AllowMRUFilterList { get { return allowMRUFilterList; } set { SetValue(ref allowMRUFilterList, value, "AllowMRUFilterList"); } }
		public bool AllowFilterEditor { get { return allowFilterEditor; } set { SetValue(ref allowFilterEditor, value, "AllowFilterEditor"); } }
	}
}
