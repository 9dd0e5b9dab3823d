/*
 * Declares the event handler delegate types for pivot grid events. Each follows the standard .NET
 * pattern of an object sender plus a dedicated event args class. They cover cells, field values,
 * fields and groups, menus, custom drawing, appearance, display text, editing, chart data sources,
 * filter popups, group intervals, tooltips, summaries and sorting. Every delegate returns void, so
 * any data or cancellation a handler reports back must travel through its args object.
 */
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using DevExpress.ZenmeRix.Controls.Data;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using DevExpress.ZenmeRix.Controls.XtraEditors.Drawing;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;
using DevExpress.ZenmeRix.Controls.Utils.DataAccess;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo.Tree;

namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid {
	public delegate void PivotCellEventHandler(object sender, PivotCellEventArgs e);
	/// <summary>
	/// Field values have separate cancelable and plain delegate types, each bound to its own args
	/// class, so a handler written for one signature does not match the other.
	/// </summary>
	public delegate void PivotFieldValueCancelEventHandler(object sender, PivotFieldValueCancelEventArgs e);
	public delegate void PivotFieldValueEventHandler(object sender, PivotFieldValueEventArgs e);
	public delegate void PivotAreaChangingEventHandler(object sender, PivotAreaChangingEventArgs e);
	public delegate void PivotFieldEventHandler(object sender, PivotFieldEventArgs e);
	public delegate void PivotFieldFilterChangingEventHandler(object sender, PivotFieldFilterChangingEventArgs e);
	public delegate void PivotFieldPropertyChangedEventHandler(object sender, PivotFieldPropertyChangedEventArgs e);
	public delegate void PivotGroupEventHandler(object sender, PivotGroupEventArgs e);
	/// <summary>
	/// Three menu delegates: a general menu event, the showing of a popup menu, and a click on a
	/// menu item.
	/// </summary>
	public delegate void PivotGridMenuEventHandler(object sender, PivotGridMenuEventArgs e);
	public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
	public delegate void PivotGridMenuItemClickEventHandler(object sender, PivotGridMenuItemClickEventArgs e);
	/// <summary>
	/// There is one custom draw delegate per drawn element: general, field value, header area,
	/// field header and cell. Each has its own args type, so a handler fits only the element it was
	/// written for.
	/// </summary>
	public delegate void PivotCustomDrawEventHandler(object sender, PivotCustomDrawEventArgs e);
	public delegate void PivotCustomDrawFieldValueEventHandler(object sender, PivotCustomDrawFieldValueEventArgs e);
	public delegate void PivotCustomDrawHeaderAreaEventHandler(object sender, PivotCustomDrawHeaderAreaEventArgs e);
	public delegate void PivotCustomDrawFieldHeaderEventHandler(object sender, PivotCustomDrawFieldHeaderEventArgs e);
	public delegate void PivotCustomDrawCellEventHandler(object sender, PivotCustomDrawCellEventArgs e);
	public delegate void CustomFieldDataEventHandler(object sender, CustomFieldDataEventArgs e);
	/// <summary>
	/// The appearance handler changes cell appearance without a paint pass of its own.
	/// </summary>
	public delegate void PivotCustomAppearanceEventHandler(object sender, PivotCustomAppearanceEventArgs e);
	public delegate void EditValueChangedEventHandler(object sender, EditValueChangedEventArgs e);
	/// <summary>
	/// Display text, edit value changes and custom edit values each get their own handler and args
	/// type, so cell text, field text and editor values are hooked separately.
	/// </summary>
	public delegate void PivotCellDisplayTextEventHandler(object sender, PivotCellDisplayTextEventArgs e);				
	public delegate void CustomEditValueEventHandler(object sender, CustomEditValueEventArgs e);
	public delegate void PivotFieldDisplayTextEventHandler(object sender, PivotFieldDisplayTextEventArgs e);
	public delegate void PivotFieldImageIndexEventHandler(object sender, PivotFieldImageIndexEventArgs e);
	public delegate void CustomizationFormShowingEventHandler(object sender, CustomizationFormShowingEventArgs e);
	/// <summary>
	/// Chart data source handling is split into a data delegate and a rows delegate, each with its
	/// own args class.
	/// </summary>
	public delegate void PivotCustomChartDataSourceDataEventHandler(object sender, PivotCustomChartDataSourceDataEventArgs e);
	public delegate void PivotCustomChartDataSourceRowsEventHandler(object sender, PivotCustomChartDataSourceRowsEventArgs e);
	/// <summary>
	/// The filter popup, group interval, tooltip and field value cell handlers each pass a
	/// dedicated args object, which is the only channel for a handler's changes.
	/// </summary>
	public delegate void PivotCustomFilterPopupItemsEventHandler(object sender, PivotCustomFilterPopupItemsEventArgs e);
	public delegate void PivotCustomGroupIntervalEventHandler(object sender, PivotCustomGroupIntervalEventArgs e);
	public delegate void PivotFieldTooltipShowingEventHandler(object sender, PivotFieldTooltipShowingEventArgs e);
	public delegate void PivotCustomFieldValueCellsEventHandler(object sender, PivotCustomFieldValueCellsEventArgs e);
	/// <summary>
	/// The custom summary and custom field sort handlers return void, so computed summaries and
	/// sort results must be written back through their args.
	/// </summary>
	public delegate void PivotGridCustomSummaryEventHandler(object sender, PivotGridCustomSummaryEventArgs e);
	public delegate void PivotGridCustomFieldSortEventHandler(object sender, PivotGridCustomFieldSortEventArgs e);
}
