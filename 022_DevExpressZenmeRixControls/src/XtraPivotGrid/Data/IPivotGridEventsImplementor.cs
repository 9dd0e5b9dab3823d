/*
 * Defines the callbacks a pivot grid implementor receives for the customization form, popup menus,
 * row and column sizing, cell clicks, custom drawing, appearance, cell editing, focus and
 * selection changes, movement of the top-left cell, and async operations. It extends
 * IPivotGridEventsImplementorBase, so an implementing type must satisfy both contracts.
 */
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data;
using System.Windows.Forms;
using DevExpress.ZenmeRix.Controls.XtraPivotGrid.ViewInfo;
using DevExpress.ZenmeRix.Controls.Utils.Drawing;
using System.Drawing;
using DevExpress.ZenmeRix.Controls.Utils;
using DevExpress.ZenmeRix.Controls.XtraEditors.Repository;


namespace DevExpress.ZenmeRix.Controls.XtraPivotGrid.Data {
	public interface IPivotGridEventsImplementor : IPivotGridEventsImplementorBase {
		/// <summary>
		/// parentControl is passed by ref, so an implementation can replace the control the
		/// customization form is parented to; a bool result is returned alongside.
		/// </summary>
		bool ShowingCustomizationForm(Form customizationForm, ref Control parentControl);
		void ShowCustomizationForm();
		void HideCustomizationForm();
		void OnPopupMenuShowing(PopupMenuShowingEventArgs e);
		void OnPopupMenuItemClick(PivotGridMenuItemClickEventArgs e);
		/// <summary>
		/// The row height and column width hooks receive the size already computed for the field
		/// cell and return an int in its place.
		/// </summary>
		int GetCustomRowHeight(PivotFieldsAreaCellViewInfo fieldCellViewInfo, int height);
		int GetCustomColumnWidth(PivotFieldsAreaCellViewInfo fieldCellViewInfo, int width);
		int FieldValueImageIndex(PivotFieldValueItem item);
		void CellDoubleClick(PivotCellViewInfo cellViewInfo);
		void CellClick(PivotCellViewInfo cellViewInfo);
		bool CustomDrawHeaderArea(PivotHeadersViewInfoBase headersViewInfo, ViewInfoPaintArgs paintArgs, Rectangle bounds);
		bool CustomDrawEmptyArea(IPivotCustomDrawAppearanceOwner appearanceOwner, ViewInfoPaintArgs paintArgs, Rectangle bounds);
		bool CustomDrawFieldHeader(PivotHeaderViewInfoBase headerViewInfo, ViewInfoPaintArgs paintArgs, HeaderObjectPainter painter);
		bool CustomDrawFieldValue(ViewInfoPaintArgs paintArgs, PivotFieldsAreaCellViewInfo fieldCellViewInfo,
			PivotHeaderObjectInfoArgs info, PivotHeaderObjectPainter painter);
		/// <summary>
		/// The appearance is passed by ref, so an implementation may swap in a different
		/// AppearanceObject for this cell.
		/// </summary>
		bool CustomDrawCell(ViewInfoPaintArgs paintArgs, ref AppearanceObject appearance, PivotCellViewInfo cellViewInfo);
		void CustomAppearance(ref AppearanceObject appearance, PivotCellViewInfo cellViewInfo);
		void FocusedCellChanged();
		void CellSelectionChanged();
		object CustomEditValue(object value, PivotCellViewInfo cellViewInfo);
		RepositoryItem GetCellEdit(PivotCellViewInfo cellViewInfo);
		/// <summary>
		/// Receives both the previous and the new top-left cell position, so an implementation can
		/// compare them.
		/// </summary>
		void LeftTopCellChanged(Point oldValue, Point newValue);
		/// <summary>
		/// Start and completion notifications for an async operation, declared as a pair.
		/// </summary>
		void AsyncOperationStarting();
		void AsyncOperationCompleted();
	}
}
