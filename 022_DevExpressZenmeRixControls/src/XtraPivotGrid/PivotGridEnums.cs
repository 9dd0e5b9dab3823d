/*
 * Defines the enums and constants that pivot grid code shares for hit testing, cell kinds, menu
 * types, end-update modes, best-fit targets, scrolling and button display modes. It also holds
 * fixed integer identifiers for context menu items.
 */
using System;
using System.ComponentModel;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Design;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid {
	public enum PivotGridHitTest {
		None,
		HeadersArea,
		Cell,
		Value
	}
	public enum PivotGridValueHitTest {
		None,
		ExpandButton
	}
	public enum PivotGridHeaderHitTest {
		None,
		Filter,
	}
	public enum PivotGridCellType {
		Cell,
		Total,
		GrandTotal,
		CustomTotal
	}
	public enum PivotGridMenuType { Header, HeaderArea, FieldValue, HeaderSummaries }
	public enum PivotEndUpdateMode { Refresh, Invalidate }
	/// <summary>
	/// Flags enum whose members are powers of two, so they combine bitwise; None is 0, and Default
	/// is 1 | 2 | 4 = 7, all three targets at once.
	/// </summary>
	[Flags]
	public enum PivotGridBestFitMode {
		None = 0,
		FieldValue = 1,
		FieldHeader = 2,
		Cell = 4,
		Default = FieldValue | FieldHeader | Cell
	}
	/// <summary>
	/// The values are distinct and fall into three ranges, -1000 to -1002, 99 to 108 and 201 to
	/// 205, so each menu item can be told apart by its id.
	/// </summary>
	public static class PivotContextMenuIds {
		public const int ReloadDataMenuID = -1000;
		public const int ShowHideFieldListMenuID = -1001;
		public const int ShowPrefilterMenuID = -1002;
		public const int OrderMenuID = 99;
		public const int MoveToBeginningMenuID = 100;
		public const int MoveToEndMenuID = 101;
		public const int MoveRightMenuID = 102;
		public const int MoveLeftMenuID = 103;
		public const int HideFieldMenuID = 104;
		public const int ShowHeaderExpressionMenuID = 105;
		public const int SortAscendingID = 106;
		public const int SortDescendingID = 107;
		public const int ClearSortingID = 108;
		public const int ChangeExpandedMenuID = 201;
		public const int ExpandAllMenuID = 202;
		public const int CollapseAllMenuID = 203;
		public const int RemoveSortBySummaryMenuID = 204;
		public const int ShowValueExpressionMenuID = 205;
	}
	public enum PivotGridScrolling { CellsArea, Control }
	/// <summary>
	/// The attributes tie this enum to a resource finder type and to EnumTypeConverter.
	/// </summary>
	[ResourceFinder(typeof(DevExpress.ZenmeRix.Controls.XtraPivotGrid.ResFinder), "PropertyNamesRes"),
	 TypeConverter(typeof(EnumTypeConverter))]
	public enum PivotShowButtonModeEnum { Default, ShowAlways, ShowForFocusedCell, ShowOnlyInEditor }
}
