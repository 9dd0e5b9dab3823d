/*
 * Builds the optional toolbar menu shown above a data-bound dashboard item in the web viewer, and
 * defines a small immutable holder pairing a master-filter flag with a selected element index.
 * CreateToolbar configures a lightweight ASPxMenu and wires its client click handler. It then asks
 * DashboardItemHelper for the master-filter and content-selection button states and adds the
 * clear-filter button first, then the content-description drop-down, each only when its state is
 * not None. Items that are not DataDashboardItemViewModel, or that have neither button, get null
 * instead of a menu.
 */
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Web.ASPxClasses;
using DevExpress.Web.ASPxClasses.Internal;
using DevExpress.Web.ASPxMenu;
using DevExpress.XtraDashboard.Web.Rendering;
using System;
namespace DevExpress.XtraDashboard.Web.Native {
	/// <summary>
	/// Immutable result pair; both values are fixed by the constructor and exposed read-only.
	/// </summary>
	public class DashboardToolbarCallbackResultItem {
		readonly bool isMasterFilterActive;
		readonly int selectedElementIndex;
		public bool IsMasterFilterActive { get { return isMasterFilterActive; } }
		public int SelectedElementIndex { get { return selectedElementIndex; } }
		public DashboardToolbarCallbackResultItem(bool isMasterFilterActive, int selectedElementIndex) {
			this.isMasterFilterActive = isMasterFilterActive;
			this.selectedElementIndex = selectedElementIndex;
		}
	}
	static class DashboardItemToolbarCreator {
		static string clearMaterFilterMenuItemName = "itemClearFilter";
		static string contentDescriptionMenuItemName = "itemContentDescription";
		/// <summary>
		/// Base name for content-description sub-items; each sub-item appends its position, giving
		/// names such as this base plus 0, 1, 2.
		/// </summary>
		static string contentDescriptionSubMenuItemName = "subItemContentDesription";
		public static ASPxMenu CreateToolbar(DashboardItemViewModel item, string clientID, DashboardRenderHelper renderHelper) {
			DataDashboardItemViewModel dataItem = item as DataDashboardItemViewModel;
			if (dataItem == null)
				return null;
			ASPxMenu menu = new ASPxMenu();
			menu.RenderMode = ControlRenderMode.Lightweight;
			menu.EnableViewState = false;
			menu.SkinID = "None";
			menu.Border.BorderWidth = 0;
			menu.Paddings.PaddingTop = menu.Paddings.PaddingLeft = menu.Paddings.PaddingBottom = 7;
			menu.ItemImage.Width = 16;
			menu.ItemImage.Height = 16;
			menu.ItemStyle.ImageSpacing = 0;
			menu.ItemStyle.Paddings.PaddingLeft = menu.ItemStyle.Paddings.PaddingRight = 2;
			menu.ItemStyle.Height = 20;
			menu.ItemStyle.DropDownButtonStyle.Paddings.PaddingTop = 8;
			menu.ItemStyle.DropDownButtonStyle.BorderLeft.BorderWidth = 0;
			menu.ItemStyle.DropDownButtonStyle.SelectedStyle.BorderLeft.BorderWidth = 0;
			menu.ItemSpacing = 0;
			menu.EnableClientSideAPI = true;
			menu.ItemImagePosition = ImagePosition.Right;
			// Every click passes the sender, the event args, the item name and the item's
			// JSON-serialized context to the client function aspxDBVToolbarItemClick.
			menu.ClientSideEvents.ItemClick = "function(s,e) { aspxDBVToolbarItemClick(s,e, '" + item.Name + "','" + HtmlConvertor.ToJSON(dataItem.Context) + "'); }";
			ButtonState masterFilter = DashboardItemHelper.GetMasterFilterState(item);
			ButtonState contentSelection = DashboardItemHelper.GetContentSelectionState(item);
			// The menu is returned only when at least one button will be shown; with both states
			// None the caller gets null and no toolbar is built.
			if (masterFilter != ButtonState.None || contentSelection != ButtonState.None) {
				if (masterFilter != ButtonState.None)
					CreateMasterFilterItem(item, clientID, masterFilter, menu, renderHelper);
				if (contentSelection != ButtonState.None)
					CreateContentDescriptionItem(item, clientID, contentSelection, menu, renderHelper);
				return menu;
			}
			else {
				return null;
			}
		}
		static void CreateMasterFilterItem(DashboardItemViewModel item, string clientID, ButtonState masterFilterState, ASPxMenu menu, DashboardRenderHelper renderHelper) {
			// Empty text makes this an image-only button, so the localized tooltip is its only
			// label; a Disabled state still renders it but inactive on the client.
			MenuItem menuItem = new MenuItem(string.Empty, clearMaterFilterMenuItemName, renderHelper.GetImageUrl("dbvCMFilter"));
			menuItem.ToolTip = DashboardLocalizer.GetString(DashboardStringId.DashboardViewerClearMasterFilterTooltip);
			menuItem.ClientEnabled = masterFilterState == ButtonState.Enabled;
			menu.Items.Add(menuItem);
		}
		static void CreateContentDescriptionItem(DashboardItemViewModel item, string clientID, ButtonState contentDescriptionState, ASPxMenu menu, DashboardRenderHelper renderHelper) {
			MenuItem menuItem = new MenuItem(string.Empty, contentDescriptionMenuItemName, renderHelper.GetImageUrl("dbvCMOthers"));
			menuItem.ToolTip = GetElementDescriptionItemCaption(item);
			menuItem.ClientEnabled = contentDescriptionState == ButtonState.Enabled;
			menuItem.DropDownMode = true;
			ContentDescriptionViewModel contentDescriptionViewModel = DashboardItemHelper.GetContentDescriptionViewModel(item);
			int i = 0;
			foreach (string elementName in contentDescriptionViewModel.ElementNames) {
				// Each element name becomes a sub-item, and the currently selected one is
				// disabled. IndexOf returns the first match, so with names ["A", "A"] and
				// SelectedElementIndex 1 both sub-items compare index 0 with 1 and stay enabled.
				MenuItem subMenuItem = new MenuItem(elementName, contentDescriptionSubMenuItemName + i++) { ClientEnabled = contentDescriptionViewModel.ElementNames.IndexOf(elementName) != contentDescriptionViewModel.SelectedElementIndex };
				menuItem.Items.Add(subMenuItem);
			}
			menu.Items.Add(menuItem);
		}
		/// <summary>
		/// Fills the localized hot-spots template with the element name for pie, gauge and card
		/// items; any other item type gets an empty tooltip.
		/// </summary>
		static string GetElementDescriptionItemCaption(DashboardItemViewModel item) {
			string elementAsHotSpotsCaption = DashboardLocalizer.GetString(DashboardStringId.ContentDescriptionElementAsHotSpots);
			if (item is PieDashboardItemViewModel)
				return string.Format(elementAsHotSpotsCaption, DashboardLocalizer.GetString(DashboardStringId.ElementNamePieChart));
			if (item is GaugeDashboardItemViewModel)
				return string.Format(elementAsHotSpotsCaption, DashboardLocalizer.GetString(DashboardStringId.ElementNameGauge));
			if (item is CardDashboardItemViewModel)
				return string.Format(elementAsHotSpotsCaption, DashboardLocalizer.GetString(DashboardStringId.ElementNameCard));
			return string.Empty;
		}
	}
}
